' Connects the Shipper entity's four properties to the LightSwitch details framework. Each
' property has one shared registration entry that ties the property's name to shared callbacks.
' Those callbacks find the property's data slot in each instance, report whether it is read-only,
' validate it, and read or write the backing implementation entity. The framework keeps these
' entries and calls back through them whenever the entity's public properties are used. The
' private Data fields hold each instance's property state. The shared constructor reads one entry
' first, so that all the entries exist before any DetailsClass is used.
Imports Microsoft.LightSwitch.Details.Framework

Partial Public NotInheritable Class Shipper
    Inherits Microsoft.LightSwitch.Framework.Base.EntityObject(Of Shipper, Shipper.DetailsClass)
    Partial Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass, Shipper.DetailsClass.IImplementation, Shipper.DetailsClass.PropertySet, Microsoft.LightSwitch.Details.Framework.EntityCommandSet(Of Shipper, Shipper.DetailsClass), Microsoft.LightSwitch.Details.Framework.EntityMethodSet(Of Shipper, Shipper.DetailsClass))
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private Shared ReadOnly BaseEntry As Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass).Entry = New Microsoft.LightSwitch.Details.Framework.Base.EntityDetails(Of Shipper, Shipper.DetailsClass).Entry(AddressOf __Shipper_CreateNew, AddressOf __Shipper_Created, AddressOf __Shipper_AllowSaveWithErrors)

        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _ShipperID As EntityStorageProperty(Of Shipper, DetailsClass, Integer).Data
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _CompanyName As EntityStorageProperty(Of Shipper, DetailsClass, String).Data
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _PhoneNumber As EntityStorageProperty(Of Shipper, DetailsClass, String).Data
        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _OrderHeader As EntityVirtualCollectionProperty(Of Shipper, DetailsClass, OrderHeader).Data

        Shared Sub New()
            ' The variable c is never used. The read is there only because reading a shared field
            ' of PropertySetProperties forces that class's shared initializers to run, which
            ' creates all four entries.
            Dim c As EntityStorageProperty(Of Shipper, DetailsClass, Integer).Entry = PropertySetProperties.ShipperID
        End Sub

        ''' <summary>
        ''' Factory that the framework calls to make a Shipper bound to es. The Shipper constructor
        ''' then calls EntityDetails.Initialize, so the new object is ready for property access when
        ''' it is returned.
        ''' </summary>
        Private Shared Function __Shipper_CreateNew(ByVal es As Microsoft.LightSwitch.Framework.EntitySet(Of Shipper)) As Shipper
            Return New Shipper(es)
        End Function

        ''' <summary>
        ''' This hook is empty, so a new Shipper gets no extra defaults beyond what the framework
        ''' supplies.
        ''' </summary>
        Private Shared Sub __Shipper_Created(ByVal e As Shipper)
        End Sub

        ''' <summary>
        ''' Always answers False, so the framework is told that a Shipper with validation errors may
        ''' not be saved.
        ''' </summary>
        Private Shared Function __Shipper_AllowSaveWithErrors(ByVal e As Shipper) As Boolean
            Return False
        End Function

        <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Friend Class PropertySetProperties
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ShipperID As EntityStorageProperty(Of Shipper, DetailsClass, Integer).Entry = New EntityStorageProperty(Of Shipper, DetailsClass, Integer).Entry("ShipperID", AddressOf _ShipperID_Stub, AddressOf _ShipperID_ComputeIsReadOnly, AddressOf _ShipperID_Validate, AddressOf _ShipperID_GetImplementationValue, Nothing, AddressOf _ShipperID_OnValueChanged)
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly CompanyName As EntityStorageProperty(Of Shipper, DetailsClass, String).Entry = New EntityStorageProperty(Of Shipper, DetailsClass, String).Entry("CompanyName", AddressOf _CompanyName_Stub, AddressOf _CompanyName_ComputeIsReadOnly, AddressOf _CompanyName_Validate, AddressOf _CompanyName_GetImplementationValue, AddressOf _CompanyName_SetImplementationValue, AddressOf _CompanyName_OnValueChanged)
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly PhoneNumber As EntityStorageProperty(Of Shipper, DetailsClass, String).Entry = New EntityStorageProperty(Of Shipper, DetailsClass, String).Entry("PhoneNumber", AddressOf _PhoneNumber_Stub, AddressOf _PhoneNumber_ComputeIsReadOnly, AddressOf _PhoneNumber_Validate, AddressOf _PhoneNumber_GetImplementationValue, AddressOf _PhoneNumber_SetImplementationValue, AddressOf _PhoneNumber_OnValueChanged)
            <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly OrderHeader As EntityVirtualCollectionProperty(Of Shipper, DetailsClass, OrderHeader).Entry = New EntityVirtualCollectionProperty(Of Shipper, DetailsClass, OrderHeader).Entry("OrderHeader", AddressOf _OrderHeader_Stub)

            <System.Diagnostics.DebuggerNonUserCodeAttribute()>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Each stub follows the same pattern. The framework passes a callback and a
            ''' DetailsClass instance, and the stub hands back that instance's own Data field. This
            ''' lets a single shared entry work on the private state of every Shipper. The value sf
            ''' is passed through untouched.
            ''' </summary>
            Private Shared Sub _ShipperID_Stub(ByVal callback As Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Shipper, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                callback(d, d._ShipperID, sf)
            End Sub
            Private Shared Function _ShipperID_ComputeIsReadOnly(ByVal e As Shipper) As Boolean
                ' Always answers False. Writes to ShipperID are still impossible, but only because
                ' the entry above has no setter callback.
                Return False
            End Function
            ''' <summary>
            ''' Empty, so no property-level rule adds results for ShipperID. The same is true of the
            ''' other Validate methods below.
            ''' </summary>
            Private Shared Sub _ShipperID_Validate(ByVal e As Shipper, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _ShipperID_GetImplementationValue(ByVal d As Shipper.DetailsClass) As Integer
                ' Reads from ImplementationEntity, the IImplementation object that holds the
                ' stored value, and not from the Data field.
                Return d.ImplementationEntity.ShipperID
            End Function
            ''' <summary>
            ''' Empty hook, so a change to ShipperID sets off no further work.
            ''' </summary>
            Private Shared Sub _ShipperID_OnValueChanged(ByVal e As Shipper)
            End Sub
            Private Shared Sub _CompanyName_Stub(ByVal callback As Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Shipper, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Returns the CompanyName data slot for the given instance, in the same way as
                ' _ShipperID_Stub.
                callback(d, d._CompanyName, sf)
            End Sub
            Private Shared Function _CompanyName_ComputeIsReadOnly(ByVal e As Shipper) As Boolean
                Return False
            End Function
            Private Shared Sub _CompanyName_Validate(ByVal e As Shipper, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _CompanyName_GetImplementationValue(ByVal d As Shipper.DetailsClass) As String
                ' Reads the stored CompanyName from the implementation entity.
                Return d.ImplementationEntity.CompanyName
            End Function
            Private Shared Sub _CompanyName_SetImplementationValue(ByVal d As Shipper.DetailsClass, ByVal v As String)
                ' This is the write path that ends a CompanyName assignment: the value passes
                ' straight to the implementation entity without being changed.
                d.ImplementationEntity.CompanyName = v
            End Sub
            Private Shared Sub _CompanyName_OnValueChanged(ByVal e As Shipper)
            End Sub
            Private Shared Sub _PhoneNumber_Stub(ByVal callback As Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityStorageProperty(Of Shipper, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Returns the PhoneNumber data slot for the given instance.
                callback(d, d._PhoneNumber, sf)
            End Sub
            Private Shared Function _PhoneNumber_ComputeIsReadOnly(ByVal e As Shipper) As Boolean
                Return False
            End Function
            Private Shared Sub _PhoneNumber_Validate(ByVal e As Shipper, ByVal r As Microsoft.LightSwitch.EntityValidationResultsBuilder)
            End Sub
            Private Shared Function _PhoneNumber_GetImplementationValue(ByVal d As Shipper.DetailsClass) As String
                ' Reads the stored PhoneNumber from the implementation entity.
                Return d.ImplementationEntity.PhoneNumber
            End Function
            Private Shared Sub _PhoneNumber_SetImplementationValue(ByVal d As Shipper.DetailsClass, ByVal v As String)
                ' Writes PhoneNumber to the implementation entity, the counterpart of the
                ' CompanyName setter above.
                d.ImplementationEntity.PhoneNumber = v
            End Sub
            ''' <summary>
            ''' Empty, so a change to PhoneNumber sets off no dependent updates.
            ''' </summary>
            Private Shared Sub _PhoneNumber_OnValueChanged(ByVal e As Shipper)
            End Sub
            Private Shared Sub _OrderHeader_Stub(ByVal callback As Base.DetailsCallback(Of DetailsClass, Microsoft.LightSwitch.Details.Framework.EntityVirtualCollectionProperty(Of Shipper, DetailsClass, OrderHeader).Data), ByVal d As DetailsClass, ByVal sf As Object)
                ' Gives the framework this instance's OrderHeader collection slot, which is the
                ' only per-instance state a virtual collection entry has.
                callback(d, d._OrderHeader, sf)
            End Sub
        End Class
    End Class
End Class
