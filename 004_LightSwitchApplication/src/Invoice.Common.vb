' Models an invoice entity whose stored fields, order and customer links and two derived totals
' are all read and written through the nested DetailsClass rather than through fields of its own.
' Each public property forwards to DetailsClass.GetValue or SetValue with its shared entry from
' PropertySetProperties. The read-only Amount and TotalAmount are filled by entries whose compute
' callbacks call Amount_Compute and TotalAmount_Compute here. TotalAmount depends on Amount, and
' Amount depends on the linked order header's detail lines. The two private validate methods are
' reached through the matching validate callbacks in PropertySetProperties, and they add a
' property error or a warning to the results builder.
<Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Partial Public NotInheritable Class Invoice
    Inherits Global.Microsoft.LightSwitch.Framework.Base.EntityObject(Of Global.LightSwitchApplication.Invoice, Global.LightSwitchApplication.Invoice.DetailsClass)

#Region "Constructors"

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Sub New()
        ' Delegates to the entity-set constructor with Nothing, so an invoice built this way
        ' starts without an owning entity set.
        Me.New(Nothing)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Sub New(ByVal entitySet As Global.Microsoft.LightSwitch.Framework.EntitySet(Of Global.LightSwitchApplication.Invoice))
        MyBase.New(entitySet)
        ' After the base constructor stores the entity set, DetailsClass.Initialize receives this
        ' instance. Every property accessor below goes through DetailsClass, and since the
        ' parameterless constructor chains here, both construction paths make this call.
        Global.LightSwitchApplication.Invoice.DetailsClass.Initialize(Me)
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
            ' Walks from this entity's details to its entity set, then to that set's data service,
            ' then to the service's workspace. DirectCast throws InvalidCastException if that
            ' workspace is not this application's DataWorkspace type.
            Return DirectCast(Me.Details.EntitySet.Details.DataService.Details.DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

#End Region

#Region "Public Properties"

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Id As Integer
        Get
            ' Each accessor passes its own shared entry from PropertySetProperties, which names
            ' the property and carries the callbacks that read and write the underlying
            ' implementation value.
            Return DetailsClass.GetValue(Of Integer)(Me, DetailsClass.PropertySetProperties.Id)
        End Get
        Set(ByVal value As Integer)
            DetailsClass.SetValue(Of Integer)(Me, DetailsClass.PropertySetProperties.Id, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property InvoiceDate As Global.System.DateTime
        Get
            Return DetailsClass.GetValue(Of Global.System.DateTime)(Me, DetailsClass.PropertySetProperties.InvoiceDate)
        End Get
        Set(ByVal value As Global.System.DateTime)
            ' The InvoiceDate entry's set callback passes the value through
            ' BusinessDetails.TruncateDate before storing it.
            DetailsClass.SetValue(Of Global.System.DateTime)(Me, DetailsClass.PropertySetProperties.InvoiceDate, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property InvoiceNumber As String
        Get
            Return DetailsClass.GetValue(Of String)(Me, DetailsClass.PropertySetProperties.InvoiceNumber)
        End Get
        Set(ByVal value As String)
            DetailsClass.SetValue(Of String)(Me, DetailsClass.PropertySetProperties.InvoiceNumber, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property InvoiceSubject As String
        Get
            Return DetailsClass.GetValue(Of String)(Me, DetailsClass.PropertySetProperties.InvoiceSubject)
        End Get
        Set(ByVal value As String)
            DetailsClass.SetValue(Of String)(Me, DetailsClass.PropertySetProperties.InvoiceSubject, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property InvoiceDueDate As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return DetailsClass.GetValue(Of Global.System.Nullable(Of Global.System.DateTime))(Me, DetailsClass.PropertySetProperties.InvoiceDueDate)
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            DetailsClass.SetValue(Of Global.System.Nullable(Of Global.System.DateTime))(Me, DetailsClass.PropertySetProperties.InvoiceDueDate, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property InvoiceDetails As String
        Get
            Return DetailsClass.GetValue(Of String)(Me, DetailsClass.PropertySetProperties.InvoiceDetails)
        End Get
        Set(ByVal value As String)
            DetailsClass.SetValue(Of String)(Me, DetailsClass.PropertySetProperties.InvoiceDetails, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Taxes As Global.System.Nullable(Of Decimal)
        Get
            ' Nothing means no tax, and TotalAmount then equals Amount.
            Return DetailsClass.GetValue(Of Global.System.Nullable(Of Decimal))(Me, DetailsClass.PropertySetProperties.Taxes)
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            DetailsClass.SetValue(Of Global.System.Nullable(Of Decimal))(Me, DetailsClass.PropertySetProperties.Taxes, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public ReadOnly Property Amount As Decimal
        Get
            ' There is no setter: the value comes from the Amount entry's compute callback, which
            ' runs Amount_Compute below.
            Return DetailsClass.GetValue(Of Decimal)(Me, DetailsClass.PropertySetProperties.Amount)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public ReadOnly Property TotalAmount As Decimal
        Get
            Return DetailsClass.GetValue(Of Decimal)(Me, DetailsClass.PropertySetProperties.TotalAmount)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property OrderHeader As Global.LightSwitchApplication.OrderHeader
        Get
            Return DetailsClass.GetValue(Of Global.LightSwitchApplication.OrderHeader)(Me, DetailsClass.PropertySetProperties.OrderHeader)
        End Get
        Set(ByVal value As Global.LightSwitchApplication.OrderHeader)
            DetailsClass.SetValue(Of Global.LightSwitchApplication.OrderHeader)(Me, DetailsClass.PropertySetProperties.OrderHeader, value)
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Property Customer As Global.LightSwitchApplication.Customer
        Get
            Return DetailsClass.GetValue(Of Global.LightSwitchApplication.Customer)(Me, DetailsClass.PropertySetProperties.Customer)
        End Get
        Set(ByVal value As Global.LightSwitchApplication.Customer)
            DetailsClass.SetValue(Of Global.LightSwitchApplication.Customer)(Me, DetailsClass.PropertySetProperties.Customer, value)
        End Set
    End Property

#End Region

#Region "Computed property - Amount"

    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub Amount_Compute(ByRef result As Decimal)
        ' With no linked order header there are no lines to sum, and the result is Nothing, which
        ' for a Decimal is 0.
        If Not Me.OrderHeader Is Nothing Then
            Dim total As Decimal = 0
            For Each orderDetail In Me.OrderHeader.OrderDetails
                ' Adds each line's UnitPrice minus its Discount with no quantity factor, so the
                ' discount acts as an amount per line rather than a rate. Example: lines of 50
                ' with discount 5 and 30 with discount 0 give 45 + 30 = 75, and an order with no
                ' lines gives 0.
                total += (orderDetail.UnitPrice - orderDetail.Discount)

            Next
            result = total
        Else
            result = Nothing
        End If
    End Sub

#End Region


#Region "Computed property - TotalAmount"

    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub TotalAmount_Compute(ByRef result As Decimal)
        ' Taxes is nullable, so it is added only when set. Example: Amount 75 with Taxes 6 gives
        ' 81, and with Taxes Nothing the total stays 75. The computed Amount is read here, so the
        ' total follows the order lines too.
        If (Me.Taxes.HasValue = True) Then
            result = (Me.Amount + Me.Taxes.Value)
        Else
            result = Me.Amount
        End If
    End Sub

#End Region


#Region "Validate property - InvoiceDueDate"

    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub InvoiceDueDate_Validate(results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
        ' Comparing a Nullable(Of DateTime) with a DateTime gives a Boolean? that is Nothing when
        ' no due date is set. Example: a due date one day before the invoice date gives True.
        Dim comparison As Boolean? = Me.InvoiceDueDate < Me.InvoiceDate

        ' Nothing = True is itself Nothing, which If treats as False, so a missing due date adds
        ' no error. Only a due date strictly earlier than the invoice date adds one; an equal date
        ' passes.
        If (comparison = True) Then
            results.AddPropertyError("Invoice Due Date is minor than Invoice Date")
        End If
    End Sub

#End Region

#Region "Validate property - InvoiceDetails"

    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub InvoiceDetails_Validate(results As Microsoft.LightSwitch.EntityValidationResultsBuilder)
        ' AndAlso skips a Nothing description before Length is read, so Nothing gets no warning. A
        ' text of 9 characters gets one and a text of 10 does not. The result has Warning
        ' severity, unlike the error added for the due date.
        If Me.InvoiceDetails IsNot Nothing AndAlso Me.InvoiceDetails.Length < 10 Then
            results.AddPropertyResult("You should write a more detailed description", Global.Microsoft.LightSwitch.ValidationSeverity.Warning)
        End If
    End Sub

#End Region
End Class
