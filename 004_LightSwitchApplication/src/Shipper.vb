' Forms the public surface of the Shipper entity. Both constructors end in the base EntityObject
' constructor followed by EntityDetails.Initialize, which attaches the details object to the
' entity. Every property accessor hands Me and a PropertySetProperties entry to the shared
' EntityDetails helpers GetValue, SetValue or GetQuery. The framework then reaches the stored
' value through that entry's callbacks in the DetailsClass partial. DetailsClass gives typed
' access to the entity's commands, methods and property objects, and IImplementation lists the
' members that the backing implementation must supply. ShipperID and the OrderHeader navigation
' can only be read, while CompanyName and PhoneNumber can be both read and written.
<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Partial Public NotInheritable Class Shipper
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of Shipper, Shipper.DetailsClass)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub New()
        ' Passes a Nothing entity set to the other constructor, so both ways of creating a Shipper
        ' run the same initialization.
        Me.New(CType(Nothing, Microsoft.LightSwitch.Framework.EntitySet(Of Shipper)))
    End Sub

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub New(ByVal entitySet As Microsoft.LightSwitch.Framework.EntitySet(Of Shipper))
        ' The base constructor must run first. Initialize then attaches the details object to a
        ' fully built EntityObject, and every accessor below depends on that object through
        ' EntityDetails.
        MyBase.New(entitySet)
        Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass).Initialize(Me)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Private ReadOnly Property Application() As Microsoft.LightSwitch.IApplication(Of DataWorkspace)
        Get
            ' Returns the running application, typed to this project's DataWorkspace.
            Return LightSwitchApplication.Application.Current
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private ReadOnly Property DataWorkspace() As DataWorkspace
        Get
            ' Follows the chain from this entity to its entity set, then to the data service, then
            ' to that service's workspace. The DirectCast throws InvalidCastException if the
            ' workspace is not this project's DataWorkspace type.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, DataWorkspace)
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property ShipperID() As Integer
        Get
            ' The read passes through the ShipperID entry, so the value comes from
            ' _ShipperID_GetImplementationValue. There is no setter here because the entry has no
            ' write callback.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass).GetValue(Of Integer)(Me, Shipper.DetailsClass.PropertySetProperties.ShipperID)
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property CompanyName() As String
        Get
            ' The read is served by _CompanyName_GetImplementationValue, reached through the
            ' CompanyName entry.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass).GetValue(Of String)(Me, Shipper.DetailsClass.PropertySetProperties.CompanyName)
        End Get
        Set(ByVal value As String)
            ' Hands the write to the framework together with the CompanyName entry. That entry
            ' holds _CompanyName_SetImplementationValue as the step that stores the value on the
            ' implementation entity.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass).SetValue(Of String)(Me, Shipper.DetailsClass.PropertySetProperties.CompanyName, value)
        End Set
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Property PhoneNumber() As String
        Get
            ' Reads PhoneNumber through its entry, in the same way as CompanyName.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass).GetValue(Of String)(Me, Shipper.DetailsClass.PropertySetProperties.PhoneNumber)
        End Get
        Set(ByVal value As String)
            ' Hands the write to the framework, and the PhoneNumber entry's setter callback stores
            ' it on the implementation entity.
            Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass).SetValue(Of String)(Me, Shipper.DetailsClass.PropertySetProperties.PhoneNumber, value)
        End Set
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property OrderHeader() As Microsoft.LightSwitch.Framework.EntityCollection(Of OrderHeader)
        Get
            ' The type argument is the element type OrderHeader, while the result is the
            ' collection of related OrderHeader entities for this Shipper.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass).GetValue(Of OrderHeader)(Me, Shipper.DetailsClass.PropertySetProperties.OrderHeader)
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property OrderHeaderQuery() As Microsoft.LightSwitch.IDataServiceQueryable(Of OrderHeader)
        Get
            ' Uses the same OrderHeader entry as the property above, but returns a query over the
            ' related rows rather than a collection. This lets callers add filters or sorting
            ' before any rows are fetched.
            Return Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass).GetQuery(Of OrderHeader)(Me, Shipper.DetailsClass.PropertySetProperties.OrderHeader)
        End Get
    End Property

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Partial Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass, Shipper.DetailsClass.IImplementation, Shipper.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Shipper, Shipper.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Shipper, Shipper.DetailsClass))

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows returns the same object as the base member, but with the concrete command-set
        ''' type. Code that holds a base-typed reference still reaches the base member.
        ''' </summary>
        Public Shadows ReadOnly Property Commands() As Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Shipper, Shipper.DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        ''' <summary>
        ''' Like Commands, this returns the base method set unchanged, typed for Shipper.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Shipper, Shipper.DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        Public Shadows ReadOnly Property Properties() As Shipper.DetailsClass.PropertySet
            Get
                ' Returns the base property set, typed as the nested PropertySet so that its named
                ' properties below can be used.
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' The members that an implementation entity must provide. ShipperID has no setter here,
        ''' which matches the missing setter on the entity and its entry. OrderHeader is absent
        ''' because the collection is not stored on the implementation.
        ''' </summary>
        Public Interface IImplementation
            Inherits Microsoft.LightSwitch.Internal.IEntityImplementation
            ReadOnly Property ShipperID() As Integer
            Property CompanyName() As String
            Property PhoneNumber() As String
        End Interface

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Partial Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityPropertySet(Of Shipper, Shipper.DetailsClass)

            Public Sub New()
            End Sub

            Public ReadOnly Property ShipperID() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Shipper, Shipper.DetailsClass, Integer)
                Get
                    ' Looks up the property object registered under the ShipperID entry. TryCast
                    ' yields Nothing if the item is not of the expected type, instead of throwing.
                    Return TryCast(Me.GetItem(PropertySetProperties.ShipperID), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Shipper, Shipper.DetailsClass, Integer))
                End Get
            End Property
            Public ReadOnly Property CompanyName() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Shipper, Shipper.DetailsClass, String)
                Get
                    ' Returns the CompanyName property object, or Nothing when the lookup result
                    ' has a different type.
                    Return TryCast(Me.GetItem(PropertySetProperties.CompanyName), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Shipper, Shipper.DetailsClass, String))
                End Get
            End Property
            Public ReadOnly Property PhoneNumber() As Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Shipper, Shipper.DetailsClass, String)
                Get
                    ' Returns the PhoneNumber property object found through its entry, in the same
                    ' way.
                    Return TryCast(Me.GetItem(PropertySetProperties.PhoneNumber), Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Shipper, Shipper.DetailsClass, String))
                End Get
            End Property
            Public ReadOnly Property OrderHeader() As Microsoft.LightSwitch.Details.Framework.EntityVirtualCollectionProperty(Of Shipper, Shipper.DetailsClass, OrderHeader)
                Get
                    ' Returns the virtual-collection property object for OrderHeader. The type is
                    ' EntityVirtualCollectionProperty rather than a storage property, because that
                    ' entry was built as a collection entry.
                    Return TryCast(Me.GetItem(PropertySetProperties.OrderHeader), Microsoft.LightSwitch.Details.Framework.EntityVirtualCollectionProperty(Of Shipper, Shipper.DetailsClass, OrderHeader))
                End Get
            End Property
        End Class
    End Class
End Class
