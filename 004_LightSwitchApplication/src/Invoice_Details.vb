' Holds the per-invoice state and the shared property table that the Invoice entity's accessors
' route through. DetailsClass keeps one data field per property. The shared entries in
' PropertySetProperties pair each property name with a stub that hands that field to the
' framework, and with callbacks that read or write the matching IImplementation member, validate,
' compute or refresh. Plain storage properties map straight onto IImplementation members, and the
' two date setters pass values through TruncateDate first. The two references go through the base
' GetImplementationValue and SetImplementationValue helpers, while the computed Amount and
' TotalAmount call back into Invoice's private compute methods. PropertySet exposes typed property
' objects by looking them up with the same entries, and the shared constructor touches
' PropertySetProperties so its entries exist before first use.
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base
Imports Microsoft.LightSwitch.Internal

Partial Public Class Invoice

    ''' <summary>
    ''' Per-instance companion of an Invoice. It inherits EntityDetails with this class's own
    ''' IImplementation and PropertySet and the generic command and method sets as type arguments,
    ''' which is what lets the Shadows properties below return those types.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public NotInheritable Class DetailsClass
        Inherits EntityDetails(Of Global.LightSwitchApplication.Invoice, Global.LightSwitchApplication.Invoice.DetailsClass, Global.LightSwitchApplication.Invoice.DetailsClass.IImplementation, Global.LightSwitchApplication.Invoice.DetailsClass.PropertySet, EntityCommandSet(Of Global.LightSwitchApplication.Invoice, Global.LightSwitchApplication.Invoice.DetailsClass), EntityMethodSet(Of Global.LightSwitchApplication.Invoice, Global.LightSwitchApplication.Invoice.DetailsClass))

        ''' <summary>
        ''' Entity-level entry built once in the shared constructor; it carries the create, created
        ''' and allow-save-with-errors callbacks.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __InvoiceEntry As EntityDetails(Of Invoice, DetailsClass).Entry

        ''' <summary>
        ''' Each Data field holds one invoice's state for one property and is handed to the
        ''' framework by its _Stub method in PropertySetProperties. Adding a property therefore
        ''' needs a field here plus a stub, an entry and callbacks there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Id As EntityStorageProperty(Of Invoice, DetailsClass, Integer).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _InvoiceDate As EntityStorageProperty(Of Invoice, DetailsClass, Global.System.DateTime).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _InvoiceNumber As EntityStorageProperty(Of Invoice, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _InvoiceSubject As EntityStorageProperty(Of Invoice, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _InvoiceDueDate As EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _InvoiceDetails As EntityStorageProperty(Of Invoice, DetailsClass, String).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Taxes As EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Decimal)).Data
        ''' <summary>
        ''' Amount and TotalAmount use computed-property data rather than storage data. Their values
        ''' come from compute callbacks, not from IImplementation, which has no member for either.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Amount As EntityComputedProperty(Of Invoice, DetailsClass, Decimal).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _TotalAmount As EntityComputedProperty(Of Invoice, DetailsClass, Decimal).Data
        ''' <summary>
        ''' The two references use reference-property data, which the reference helpers and refresh
        ''' callbacks in PropertySetProperties also receive.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _OrderHeader As EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.OrderHeader).Data
        <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _Customer As EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.Customer).Data

        Shared Sub New()
            ' The three delegates are given to the entry in the order create, created,
            ' allow-save-with-errors.
            __InvoiceEntry = New EntityDetails(Of Invoice, DetailsClass).Entry(AddressOf __Invoice_CreateNew, AddressOf __Invoice_Created, AddressOf __Invoice_AllowSaveWithErrors)
            ' Reading a shared field of PropertySetProperties makes the runtime run that class's
            ' shared initialization. As a result, every property entry is built when DetailsClass
            ' is initialized; the local itself is not read again.
            Dim initializeEntry As EntityStorageProperty(Of Invoice, DetailsClass, Integer).Entry = PropertySetProperties.Id
        End Sub

        Private Shared Function __Invoice_CreateNew(ByVal es As EntitySet(Of Invoice)) As Invoice
            ' Builds the invoice through its entity-set constructor, which also calls
            ' DetailsClass.Initialize for it.
            Return New Invoice(es)
        End Function

        ''' <summary>
        ''' Empty body: no step runs after an invoice is created.
        ''' </summary>
        Private Shared Sub __Invoice_Created(ByVal e As Invoice)
        End Sub

        Private Shared Function __Invoice_AllowSaveWithErrors(ByVal e As Invoice) As Boolean
            ' Returns False for every invoice, whatever its validation state.
            Return False
        End Function

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows re-exposes the base Commands with its concrete type; the value returned is the
        ''' base's own.
        ''' </summary>
        Public Shadows ReadOnly Property Commands As EntityCommandSet(Of Invoice, DetailsClass)
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods As EntityMethodSet(Of Invoice, DetailsClass)
            Get
                Return MyBase.Methods
            End Get
        End Property

        ''' <summary>
        ''' Typed as PropertySet because that class is the base's property-set type argument, so the
        ''' base value needs no cast.
        ''' </summary>
        Public Shadows ReadOnly Property Properties As Global.LightSwitchApplication.Invoice.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view over the property objects. Each getter looks the item up with the shared
        ''' entry of the same name and TryCasts it to that property's kind, so a mismatch between
        ''' entry and kind yields Nothing rather than an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Public NotInheritable Class PropertySet
            Inherits EntityPropertySet(Of Invoice, DetailsClass)

            Public Sub New()
            End Sub

            Public ReadOnly Property Id As EntityStorageProperty(Of Invoice, DetailsClass, Integer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Id), EntityStorageProperty(Of Invoice, DetailsClass, Integer))
                End Get
            End Property

            Public ReadOnly Property InvoiceDate As EntityStorageProperty(Of Invoice, DetailsClass, Global.System.DateTime)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.InvoiceDate), EntityStorageProperty(Of Invoice, DetailsClass, Global.System.DateTime))
                End Get
            End Property

            Public ReadOnly Property InvoiceNumber As EntityStorageProperty(Of Invoice, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.InvoiceNumber), EntityStorageProperty(Of Invoice, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property InvoiceSubject As EntityStorageProperty(Of Invoice, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.InvoiceSubject), EntityStorageProperty(Of Invoice, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property InvoiceDueDate As EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Global.System.DateTime))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.InvoiceDueDate), EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)))
                End Get
            End Property

            Public ReadOnly Property InvoiceDetails As EntityStorageProperty(Of Invoice, DetailsClass, String)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.InvoiceDetails), EntityStorageProperty(Of Invoice, DetailsClass, String))
                End Get
            End Property

            Public ReadOnly Property Taxes As EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Decimal))
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Taxes), EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Decimal)))
                End Get
            End Property

            ''' <summary>
            ''' Cast to the computed kind, matching the Amount entry, which is a computed entry.
            ''' </summary>
            Public ReadOnly Property Amount As EntityComputedProperty(Of Invoice, DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Amount), EntityComputedProperty(Of Invoice, DetailsClass, Decimal))
                End Get
            End Property

            Public ReadOnly Property TotalAmount As EntityComputedProperty(Of Invoice, DetailsClass, Decimal)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.TotalAmount), EntityComputedProperty(Of Invoice, DetailsClass, Decimal))
                End Get
            End Property

            ''' <summary>
            ''' Reference properties are cast to the reference kind, matching the OrderHeader and
            ''' Customer entries.
            ''' </summary>
            Public ReadOnly Property OrderHeader As EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.OrderHeader)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.OrderHeader), EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.OrderHeader))
                End Get
            End Property

            Public ReadOnly Property Customer As EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.Customer)
                Get
                    Return TryCast(MyBase.GetItem(PropertySetProperties.Customer), EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.Customer))
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Shared registry of one entry per Invoice property. The PropertySet getters, the Invoice
        ''' accessors and the reference helpers all identify properties by these objects. The class
        ''' is Friend, so only code in this assembly can reach it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
        Friend Class PropertySetProperties

            ''' <summary>
            ''' A storage entry takes the name, a stub for the per-instance field, and then the
            ''' read-only, validate, get, set and value-changed callbacks in that order.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Id As EntityStorageProperty(Of Invoice, DetailsClass, Integer).Entry = New EntityStorageProperty(Of Invoice, DetailsClass, Integer).Entry("Id", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, Integer).Data)(AddressOf _Id_Stub), AddressOf _Id_ComputeIsReadOnly, AddressOf _Id_Validate, AddressOf _Id_GetImplementationValue, AddressOf _Id_SetImplementationValue, AddressOf _Id_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly InvoiceDate As EntityStorageProperty(Of Invoice, DetailsClass, Global.System.DateTime).Entry = New EntityStorageProperty(Of Invoice, DetailsClass, Global.System.DateTime).Entry("InvoiceDate", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, Global.System.DateTime).Data)(AddressOf _InvoiceDate_Stub), AddressOf _InvoiceDate_ComputeIsReadOnly, AddressOf _InvoiceDate_Validate, AddressOf _InvoiceDate_GetImplementationValue, AddressOf _InvoiceDate_SetImplementationValue, AddressOf _InvoiceDate_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly InvoiceNumber As EntityStorageProperty(Of Invoice, DetailsClass, String).Entry = New EntityStorageProperty(Of Invoice, DetailsClass, String).Entry("InvoiceNumber", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, String).Data)(AddressOf _InvoiceNumber_Stub), AddressOf _InvoiceNumber_ComputeIsReadOnly, AddressOf _InvoiceNumber_Validate, AddressOf _InvoiceNumber_GetImplementationValue, AddressOf _InvoiceNumber_SetImplementationValue, AddressOf _InvoiceNumber_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly InvoiceSubject As EntityStorageProperty(Of Invoice, DetailsClass, String).Entry = New EntityStorageProperty(Of Invoice, DetailsClass, String).Entry("InvoiceSubject", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, String).Data)(AddressOf _InvoiceSubject_Stub), AddressOf _InvoiceSubject_ComputeIsReadOnly, AddressOf _InvoiceSubject_Validate, AddressOf _InvoiceSubject_GetImplementationValue, AddressOf _InvoiceSubject_SetImplementationValue, AddressOf _InvoiceSubject_OnValueChanged)
            ''' <summary>
            ''' The due date and details entries are the only storage entries whose validate
            ''' callbacks do any work; the others point at empty methods.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly InvoiceDueDate As EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry = New EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Entry("InvoiceDueDate", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data)(AddressOf _InvoiceDueDate_Stub), AddressOf _InvoiceDueDate_ComputeIsReadOnly, AddressOf _InvoiceDueDate_Validate, AddressOf _InvoiceDueDate_GetImplementationValue, AddressOf _InvoiceDueDate_SetImplementationValue, AddressOf _InvoiceDueDate_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly InvoiceDetails As EntityStorageProperty(Of Invoice, DetailsClass, String).Entry = New EntityStorageProperty(Of Invoice, DetailsClass, String).Entry("InvoiceDetails", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, String).Data)(AddressOf _InvoiceDetails_Stub), AddressOf _InvoiceDetails_ComputeIsReadOnly, AddressOf _InvoiceDetails_Validate, AddressOf _InvoiceDetails_GetImplementationValue, AddressOf _InvoiceDetails_SetImplementationValue, AddressOf _InvoiceDetails_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Taxes As EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Decimal)).Entry = New EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Decimal)).Entry("Taxes", New DetailsStub(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Decimal)).Data)(AddressOf _Taxes_Stub), AddressOf _Taxes_ComputeIsReadOnly, AddressOf _Taxes_Validate, AddressOf _Taxes_GetImplementationValue, AddressOf _Taxes_SetImplementationValue, AddressOf _Taxes_OnValueChanged)
            ''' <summary>
            ''' A computed entry has no read-only, get, set or value-changed callbacks: only the
            ''' stub, a validate callback and a compute function that yields the value.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Amount As EntityComputedProperty(Of Invoice, DetailsClass, Decimal).Entry = New EntityComputedProperty(Of Invoice, DetailsClass, Decimal).Entry("Amount", New DetailsStub(Of DetailsClass, EntityComputedProperty(Of Invoice, DetailsClass, Decimal).Data)(AddressOf _Amount_Stub), AddressOf _Amount_Validate, AddressOf _Amount_ComputeValue)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly TotalAmount As EntityComputedProperty(Of Invoice, DetailsClass, Decimal).Entry = New EntityComputedProperty(Of Invoice, DetailsClass, Decimal).Entry("TotalAmount", New DetailsStub(Of DetailsClass, EntityComputedProperty(Of Invoice, DetailsClass, Decimal).Data)(AddressOf _TotalAmount_Stub), AddressOf _TotalAmount_Validate, AddressOf _TotalAmount_ComputeValue)
            ''' <summary>
            ''' A reference entry adds a core-value getter between validate and get, and a refresh
            ''' callback between set and value-changed, to the storage callbacks.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly OrderHeader As EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry = New EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.OrderHeader).Entry("OrderHeader", New DetailsStub(Of DetailsClass, EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.OrderHeader).Data)(AddressOf _OrderHeader_Stub), AddressOf _OrderHeader_ComputeIsReadOnly, AddressOf _OrderHeader_Validate, AddressOf _OrderHeader_GetCoreImplementationValue, AddressOf _OrderHeader_GetImplementationValue, AddressOf _OrderHeader_SetImplementationValue, AddressOf _OrderHeader_Refresh, AddressOf _OrderHeader_OnValueChanged)
            <Global.System.Diagnostics.DebuggerBrowsable(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly Customer As EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.Customer).Entry = New EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.Customer).Entry("Customer", New DetailsStub(Of DetailsClass, EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.Customer).Data)(AddressOf _Customer_Stub), AddressOf _Customer_ComputeIsReadOnly, AddressOf _Customer_Validate, AddressOf _Customer_GetCoreImplementationValue, AddressOf _Customer_GetImplementationValue, AddressOf _Customer_SetImplementationValue, AddressOf _Customer_Refresh, AddressOf _Customer_OnValueChanged)

            <Global.System.Diagnostics.DebuggerNonUserCode()>
            Public Sub New()
            End Sub

            ''' <summary>
            ''' Passes this instance's _Id field to the callback together with sf, so the framework
            ''' reaches the per-invoice data for Id through this stub. Every other stub below does
            ''' the same for its own field.
            ''' </summary>
            Private Shared Sub _Id_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, Integer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Id, sf)
            End Sub

            Private Shared Function _Id_ComputeIsReadOnly(ByVal e As Invoice) As Boolean
                ' Returns False for any invoice, so Id is never reported read-only. Every
                ' read-only callback in this class does the same.
                Return False
            End Function

            Private Shared Sub _Id_Validate(ByVal e As Invoice, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Id_GetImplementationValue(ByVal d As DetailsClass) As Integer
                ' Reads straight from the implementation object; the getters for the other plain
                ' storage properties work the same way.
                Return d.ImplementationEntity.Id
            End Function

            Private Shared Sub _Id_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Integer)
                ' Stores v unchanged; compare the date setters, which truncate first.
                d.ImplementationEntity.Id = v
            End Sub

            ''' <summary>
            ''' Value-changed callbacks are empty throughout this class, so a change triggers no
            ''' extra step from here.
            ''' </summary>
            Private Shared Sub _Id_OnValueChanged(ByVal e As Invoice)
            End Sub

            Private Shared Sub _InvoiceDate_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, Global.System.DateTime).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._InvoiceDate, sf)
            End Sub

            Private Shared Function _InvoiceDate_ComputeIsReadOnly(ByVal e As Invoice) As Boolean
                Return False
            End Function

            Private Shared Sub _InvoiceDate_Validate(ByVal e As Invoice, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _InvoiceDate_GetImplementationValue(ByVal d As DetailsClass) As Global.System.DateTime
                Return d.ImplementationEntity.InvoiceDate
            End Function

            Private Shared Sub _InvoiceDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.DateTime)
                ' Passes the value through BusinessDetails.TruncateDate before storing it, so a
                ' later read from the implementation returns the truncated value, not necessarily
                ' v.
                d.ImplementationEntity.InvoiceDate = BusinessDetails(Of Invoice, DetailsClass).TruncateDate(v)
            End Sub

            Private Shared Sub _InvoiceDate_OnValueChanged(ByVal e As Invoice)
            End Sub

            Private Shared Sub _InvoiceNumber_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._InvoiceNumber, sf)
            End Sub

            Private Shared Function _InvoiceNumber_ComputeIsReadOnly(ByVal e As Invoice) As Boolean
                Return False
            End Function

            Private Shared Sub _InvoiceNumber_Validate(ByVal e As Invoice, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _InvoiceNumber_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.InvoiceNumber
            End Function

            Private Shared Sub _InvoiceNumber_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                ' Strings are stored as given, Nothing included. Only InvoiceDetails has a length
                ' rule, and that rule is applied through validation, not here.
                d.ImplementationEntity.InvoiceNumber = v
            End Sub

            Private Shared Sub _InvoiceNumber_OnValueChanged(ByVal e As Invoice)
            End Sub

            Private Shared Sub _InvoiceSubject_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._InvoiceSubject, sf)
            End Sub

            Private Shared Function _InvoiceSubject_ComputeIsReadOnly(ByVal e As Invoice) As Boolean
                Return False
            End Function

            Private Shared Sub _InvoiceSubject_Validate(ByVal e As Invoice, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _InvoiceSubject_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.InvoiceSubject
            End Function

            Private Shared Sub _InvoiceSubject_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.InvoiceSubject = v
            End Sub

            Private Shared Sub _InvoiceSubject_OnValueChanged(ByVal e As Invoice)
            End Sub

            Private Shared Sub _InvoiceDueDate_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Global.System.DateTime)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._InvoiceDueDate, sf)
            End Sub

            Private Shared Function _InvoiceDueDate_ComputeIsReadOnly(ByVal e As Invoice) As Boolean
                Return False
            End Function

            Private Shared Sub _InvoiceDueDate_Validate(ByVal e As Invoice, ByVal r As EntityValidationResultsBuilder)
                ' Forwards to Invoice's private InvoiceDueDate_Validate, which compares the due
                ' date with InvoiceDate and adds a property error when the due date is earlier.
                e.InvoiceDueDate_Validate(r)
            End Sub

            Private Shared Function _InvoiceDueDate_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Global.System.DateTime)
                Return d.ImplementationEntity.InvoiceDueDate
            End Function

            Private Shared Sub _InvoiceDueDate_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Global.System.DateTime))
                ' Applies the same truncation as InvoiceDate, through the nullable form, to the
                ' due date.
                d.ImplementationEntity.InvoiceDueDate = BusinessDetails(Of Invoice, DetailsClass).TruncateDate(v)
            End Sub

            Private Shared Sub _InvoiceDueDate_OnValueChanged(ByVal e As Invoice)
            End Sub

            Private Shared Sub _InvoiceDetails_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, String).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._InvoiceDetails, sf)
            End Sub

            Private Shared Function _InvoiceDetails_ComputeIsReadOnly(ByVal e As Invoice) As Boolean
                Return False
            End Function

            Private Shared Sub _InvoiceDetails_Validate(ByVal e As Invoice, ByVal r As EntityValidationResultsBuilder)
                ' Forwards to InvoiceDetails_Validate, which adds a warning for a non-Nothing text
                ' shorter than 10 characters.
                e.InvoiceDetails_Validate(r)
            End Sub

            Private Shared Function _InvoiceDetails_GetImplementationValue(ByVal d As DetailsClass) As String
                Return d.ImplementationEntity.InvoiceDetails
            End Function

            Private Shared Sub _InvoiceDetails_SetImplementationValue(ByVal d As DetailsClass, ByVal v As String)
                d.ImplementationEntity.InvoiceDetails = v
            End Sub

            Private Shared Sub _InvoiceDetails_OnValueChanged(ByVal e As Invoice)
            End Sub

            Private Shared Sub _Taxes_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityStorageProperty(Of Invoice, DetailsClass, Global.System.Nullable(Of Decimal)).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Taxes, sf)
            End Sub

            Private Shared Function _Taxes_ComputeIsReadOnly(ByVal e As Invoice) As Boolean
                Return False
            End Function

            Private Shared Sub _Taxes_Validate(ByVal e As Invoice, ByVal r As EntityValidationResultsBuilder)
            End Sub

            ''' <summary>
            ''' Taxes, like InvoiceDueDate, reads a nullable member; nothing here replaces Nothing
            ''' with zero.
            ''' </summary>
            Private Shared Function _Taxes_GetImplementationValue(ByVal d As DetailsClass) As Global.System.Nullable(Of Decimal)
                Return d.ImplementationEntity.Taxes
            End Function

            Private Shared Sub _Taxes_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.System.Nullable(Of Decimal))
                ' Nothing is stored as is, and TotalAmount_Compute treats it as no tax.
                d.ImplementationEntity.Taxes = v
            End Sub

            Private Shared Sub _Taxes_OnValueChanged(ByVal e As Invoice)
            End Sub

            ''' <summary>
            ''' Hands over the computed-property data for Amount. The value itself is produced by
            ''' _Amount_ComputeValue through the entry, not read from IImplementation.
            ''' </summary>
            Private Shared Sub _Amount_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityComputedProperty(Of Invoice, DetailsClass, Decimal).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Amount, sf)
            End Sub

            Private Shared Sub _Amount_Validate(ByVal e As Invoice, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Amount_ComputeValue(ByVal e As Invoice) As Decimal
                ' Nothing gives a Decimal 0 to start from. Amount_Compute overwrites it through
                ' its ByRef parameter, so with no order header the value returned is 0.
                Dim result As Decimal = Nothing
                ' Private members of Invoice are reachable here because this class is nested
                ' inside it.
                e.Amount_Compute(result)
                Return result
            End Function

            Private Shared Sub _TotalAmount_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityComputedProperty(Of Invoice, DetailsClass, Decimal).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._TotalAmount, sf)
            End Sub

            Private Shared Sub _TotalAmount_Validate(ByVal e As Invoice, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _TotalAmount_ComputeValue(ByVal e As Invoice) As Decimal
                Dim result As Decimal = Nothing
                ' TotalAmount_Compute reads the computed Amount, so this value rests on the order
                ' lines as well as on Taxes. Example: Amount 75 and Taxes 6 return 81.
                e.TotalAmount_Compute(result)
                Return result
            End Function

            Private Shared Sub _OrderHeader_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.OrderHeader).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._OrderHeader, sf)
            End Sub

            Private Shared Function _OrderHeader_ComputeIsReadOnly(ByVal e As Invoice) As Boolean
                Return False
            End Function

            Private Shared Sub _OrderHeader_Validate(ByVal e As Invoice, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _OrderHeader_GetCoreImplementationValue(ByVal d As DetailsClass) As IEntityImplementation
                ' Returns the raw implementation-side reference, typed as IEntityImplementation,
                ' without mapping it to an OrderHeader entity.
                Return d.ImplementationEntity.OrderHeader
            End Function

            Private Shared Function _OrderHeader_GetImplementationValue(ByVal d As DetailsClass) As Global.LightSwitchApplication.OrderHeader
                ' Leaves the mapping from the implementation reference to an OrderHeader entity to
                ' the base helper, which receives the entry and this invoice's _OrderHeader data.
                Return d.GetImplementationValue(Of Global.LightSwitchApplication.OrderHeader, Global.LightSwitchApplication.OrderHeader.DetailsClass)(PropertySetProperties.OrderHeader, d._OrderHeader)
            End Function

            Private Shared Sub _OrderHeader_SetImplementationValue(ByVal d As DetailsClass, ByVal v As Global.LightSwitchApplication.OrderHeader)
                ' The lambda is how the base helper writes the implementation-side reference: it
                ' assigns ev to IImplementation.OrderHeader. The helper itself receives the entry,
                ' the _OrderHeader data and the new entity v.
                d.SetImplementationValue(Of Global.LightSwitchApplication.OrderHeader, Global.LightSwitchApplication.OrderHeader.DetailsClass)(PropertySetProperties.OrderHeader, d._OrderHeader, New Global.System.Action(Of DetailsClass.IImplementation, IEntityImplementation)(Sub(i, ev) i.OrderHeader = ev), v)
            End Sub

            Private Shared Sub _OrderHeader_Refresh(ByVal d As DetailsClass)
                ' Asks the base to refresh the OrderHeader navigation property, using its entry
                ' and this invoice's data.
                d.RefreshNavigationProperty(Of Global.LightSwitchApplication.OrderHeader)(PropertySetProperties.OrderHeader, d._OrderHeader)
            End Sub

            Private Shared Sub _OrderHeader_OnValueChanged(ByVal e As Invoice)
            End Sub

            Private Shared Sub _Customer_Stub(ByVal c As DetailsCallback(Of DetailsClass, EntityReferenceProperty(Of Invoice, DetailsClass, Global.LightSwitchApplication.Customer).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c.Invoke(d, d._Customer, sf)
            End Sub

            Private Shared Function _Customer_ComputeIsReadOnly(ByVal e As Invoice) As Boolean
                Return False
            End Function

            Private Shared Sub _Customer_Validate(ByVal e As Invoice, ByVal r As EntityValidationResultsBuilder)
            End Sub

            Private Shared Function _Customer_GetCoreImplementationValue(ByVal d As DetailsClass) As IEntityImplementation
                ' Customer's core getter, getter, setter and refresh mirror those of OrderHeader,
                ' with the setter's lambda writing IImplementation.Customer instead.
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

            Private Shared Sub _Customer_OnValueChanged(ByVal e As Invoice)
            End Sub

        End Class

        ''' <summary>
        ''' Contract for the object behind ImplementationEntity. It has one member for each storage
        ''' property and one IEntityImplementation member for each reference; Amount and TotalAmount
        ''' have none, since they are only computed.
        ''' </summary>
        Public Interface IImplementation
            Inherits IEntityImplementation

            Property Id As Integer
            Property InvoiceDate As Global.System.DateTime
            Property InvoiceNumber As String
            Property InvoiceSubject As String
            Property InvoiceDueDate As Global.System.Nullable(Of Global.System.DateTime)
            Property InvoiceDetails As String
            Property Taxes As Global.System.Nullable(Of Decimal)
            ''' <summary>
            ''' References are typed as IEntityImplementation, not as OrderHeader or Customer. The
            ''' get and set callbacks in PropertySetProperties convert between the two through the
            ''' base helpers.
            ''' </summary>
            Property OrderHeader As IEntityImplementation
            Property Customer As IEntityImplementation

        End Interface

    End Class

End Class
