Partial Public NotInheritable Class ApplicationDataService
    Inherits ApplicationData

    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Sub New()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private ReadOnly Property Application As Global.LightSwitchApplication.Application
        Get
            ' Returns the shared current server Application, not one owned by this service instance.
            Return Global.LightSwitchApplication.Application.Current
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private ReadOnly Property DataWorkspace As Global.LightSwitchApplication.DataWorkspace
        Get
            ' Casts through the framework base types to reach the workspace this service belongs to.
            Return DirectCast(DirectCast(DirectCast(Me, Global.Microsoft.LightSwitch.Framework.Base.ObjectWithDetails(Of ApplicationData, ApplicationData.DetailsClass)).Details, Global.Microsoft.LightSwitch.Details.Framework.Base.DataServiceDetails(Of ApplicationData, ApplicationData.DetailsClass)).DataWorkspace, Global.LightSwitchApplication.DataWorkspace)
        End Get
    End Property

    ''' <summary>
    ''' EditorBrowsable Never hides this class from IntelliSense. It holds the shared entries
    ''' for the five entity sets, SaveChanges, the by-key and All queries of each set and the six
    ''' named queries. A wrapper calls the method of the same name in ApplicationDataService.vb
    ''' where that file has one; the others keep the defaults.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Public MustInherit Class DetailsClass

        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __CustomersEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of ApplicationDataService, Customer)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __InvoicesEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of ApplicationDataService, Invoice)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __OrderDetailsEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of ApplicationDataService, OrderDetail)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __OrderHeadersEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of ApplicationDataService, OrderHeader)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __ProductsEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of ApplicationDataService, Product)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __SaveChangesEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.OperationEntry(Of ApplicationDataService)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Customers_SingleEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Customer)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Customers_SingleOrDefaultEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Customer)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Customers_AllEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Customer)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Invoices_SingleEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Invoice)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Invoices_SingleOrDefaultEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Invoice)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Invoices_AllEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Invoice)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __OrderDetails_SingleEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderDetail)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __OrderDetails_SingleOrDefaultEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderDetail)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __OrderDetails_AllEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderDetail)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __OrderHeaders_SingleEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __OrderHeaders_SingleOrDefaultEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __OrderHeaders_AllEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Products_SingleEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Product)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Products_SingleOrDefaultEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Product)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __Products_AllEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Product)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __OrdersFromTheUnitedStatesQueryEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __ShipCitiesDifferentThanCustomerCityEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __DiscountedOrderDetailsEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderDetail)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __OrdersByCustomerIdQueryEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __MostActiveCustomersEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Customer)
        <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Private Shared ReadOnly __SortedCustomersQueryEntry As Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Customer)

        ''' <summary>
        ''' Runs once for the type and binds each entry name to the handler delegates below.
        ''' </summary>
        Shared Sub New()
            ' Entity set entries: name, CanInsert, CanUpdate, CanDelete, CanRead, Inserting,
            ' Inserted, Updating, Updated, Deleting, Deleted, Validate.
            __CustomersEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of ApplicationDataService, Customer)("Customers", New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Customers_CanInsert), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Customers_CanUpdate), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Customers_CanDelete), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Customers_CanRead), New Global.System.Action(Of ApplicationDataService, Customer)(AddressOf __Customers_Inserting), New Global.System.Action(Of ApplicationDataService, Customer)(AddressOf __Customers_Inserted), New Global.System.Action(Of ApplicationDataService, Customer)(AddressOf __Customers_Updating), New Global.System.Action(Of ApplicationDataService, Customer)(AddressOf __Customers_Updated), New Global.System.Action(Of ApplicationDataService, Customer)(AddressOf __Customers_Deleting), New Global.System.Action(Of ApplicationDataService, Customer)(AddressOf __Customers_Deleted), New Global.System.Action(Of ApplicationDataService, Customer, Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)(AddressOf __Customers_Validate))
            __InvoicesEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of ApplicationDataService, Invoice)("Invoices", New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Invoices_CanInsert), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Invoices_CanUpdate), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Invoices_CanDelete), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Invoices_CanRead), New Global.System.Action(Of ApplicationDataService, Invoice)(AddressOf __Invoices_Inserting), New Global.System.Action(Of ApplicationDataService, Invoice)(AddressOf __Invoices_Inserted), New Global.System.Action(Of ApplicationDataService, Invoice)(AddressOf __Invoices_Updating), New Global.System.Action(Of ApplicationDataService, Invoice)(AddressOf __Invoices_Updated), New Global.System.Action(Of ApplicationDataService, Invoice)(AddressOf __Invoices_Deleting), New Global.System.Action(Of ApplicationDataService, Invoice)(AddressOf __Invoices_Deleted), New Global.System.Action(Of ApplicationDataService, Invoice, Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)(AddressOf __Invoices_Validate))
            __OrderDetailsEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of ApplicationDataService, OrderDetail)("OrderDetails", New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __OrderDetails_CanInsert), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __OrderDetails_CanUpdate), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __OrderDetails_CanDelete), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __OrderDetails_CanRead), New Global.System.Action(Of ApplicationDataService, OrderDetail)(AddressOf __OrderDetails_Inserting), New Global.System.Action(Of ApplicationDataService, OrderDetail)(AddressOf __OrderDetails_Inserted), New Global.System.Action(Of ApplicationDataService, OrderDetail)(AddressOf __OrderDetails_Updating), New Global.System.Action(Of ApplicationDataService, OrderDetail)(AddressOf __OrderDetails_Updated), New Global.System.Action(Of ApplicationDataService, OrderDetail)(AddressOf __OrderDetails_Deleting), New Global.System.Action(Of ApplicationDataService, OrderDetail)(AddressOf __OrderDetails_Deleted), New Global.System.Action(Of ApplicationDataService, OrderDetail, Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)(AddressOf __OrderDetails_Validate))
            __OrderHeadersEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of ApplicationDataService, OrderHeader)("OrderHeaders", New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __OrderHeaders_CanInsert), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __OrderHeaders_CanUpdate), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __OrderHeaders_CanDelete), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __OrderHeaders_CanRead), New Global.System.Action(Of ApplicationDataService, OrderHeader)(AddressOf __OrderHeaders_Inserting), New Global.System.Action(Of ApplicationDataService, OrderHeader)(AddressOf __OrderHeaders_Inserted), New Global.System.Action(Of ApplicationDataService, OrderHeader)(AddressOf __OrderHeaders_Updating), New Global.System.Action(Of ApplicationDataService, OrderHeader)(AddressOf __OrderHeaders_Updated), New Global.System.Action(Of ApplicationDataService, OrderHeader)(AddressOf __OrderHeaders_Deleting), New Global.System.Action(Of ApplicationDataService, OrderHeader)(AddressOf __OrderHeaders_Deleted), New Global.System.Action(Of ApplicationDataService, OrderHeader, Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)(AddressOf __OrderHeaders_Validate))
            __ProductsEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.EntitySetEntry(Of ApplicationDataService, Product)("Products", New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Products_CanInsert), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Products_CanUpdate), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Products_CanDelete), New Global.System.Func(Of ApplicationDataService, Boolean)(AddressOf __Products_CanRead), New Global.System.Action(Of ApplicationDataService, Product)(AddressOf __Products_Inserting), New Global.System.Action(Of ApplicationDataService, Product)(AddressOf __Products_Inserted), New Global.System.Action(Of ApplicationDataService, Product)(AddressOf __Products_Updating), New Global.System.Action(Of ApplicationDataService, Product)(AddressOf __Products_Updated), New Global.System.Action(Of ApplicationDataService, Product)(AddressOf __Products_Deleting), New Global.System.Action(Of ApplicationDataService, Product)(AddressOf __Products_Deleted), New Global.System.Action(Of ApplicationDataService, Product, Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)(AddressOf __Products_Validate))
            ' SaveChanges: name, CanExecute, Executing, Executed, Failed.
            __SaveChangesEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.OperationEntry(Of ApplicationDataService)("SaveChanges", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __SaveChanges_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __SaveChanges_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __SaveChanges_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __SaveChanges_Failed))
            ' Queries: the same four delegates as SaveChanges, then PreprocessQuery.
            __Customers_SingleEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Customer)("Customers_Single", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __Customers_Single_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Customers_Single_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Customers_Single_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __Customers_Single_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Customers_Single_PreprocessQuery))
            __Customers_SingleOrDefaultEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Customer)("Customers_SingleOrDefault", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __Customers_SingleOrDefault_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Customers_SingleOrDefault_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Customers_SingleOrDefault_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __Customers_SingleOrDefault_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Customers_SingleOrDefault_PreprocessQuery))
            __Customers_AllEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Customer)("Customers_All", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __Customers_All_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Customers_All_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Customers_All_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __Customers_All_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Customers_All_PreprocessQuery))
            __Invoices_SingleEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Invoice)("Invoices_Single", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __Invoices_Single_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Invoices_Single_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Invoices_Single_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __Invoices_Single_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Invoices_Single_PreprocessQuery))
            __Invoices_SingleOrDefaultEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Invoice)("Invoices_SingleOrDefault", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __Invoices_SingleOrDefault_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Invoices_SingleOrDefault_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Invoices_SingleOrDefault_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __Invoices_SingleOrDefault_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Invoices_SingleOrDefault_PreprocessQuery))
            __Invoices_AllEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Invoice)("Invoices_All", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __Invoices_All_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Invoices_All_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Invoices_All_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __Invoices_All_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Invoices_All_PreprocessQuery))
            __OrderDetails_SingleEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderDetail)("OrderDetails_Single", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __OrderDetails_Single_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderDetails_Single_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderDetails_Single_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __OrderDetails_Single_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __OrderDetails_Single_PreprocessQuery))
            __OrderDetails_SingleOrDefaultEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderDetail)("OrderDetails_SingleOrDefault", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __OrderDetails_SingleOrDefault_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderDetails_SingleOrDefault_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderDetails_SingleOrDefault_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __OrderDetails_SingleOrDefault_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __OrderDetails_SingleOrDefault_PreprocessQuery))
            __OrderDetails_AllEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderDetail)("OrderDetails_All", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __OrderDetails_All_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderDetails_All_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderDetails_All_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __OrderDetails_All_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __OrderDetails_All_PreprocessQuery))
            __OrderHeaders_SingleEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)("OrderHeaders_Single", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __OrderHeaders_Single_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderHeaders_Single_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderHeaders_Single_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __OrderHeaders_Single_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __OrderHeaders_Single_PreprocessQuery))
            __OrderHeaders_SingleOrDefaultEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)("OrderHeaders_SingleOrDefault", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __OrderHeaders_SingleOrDefault_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderHeaders_SingleOrDefault_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderHeaders_SingleOrDefault_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __OrderHeaders_SingleOrDefault_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __OrderHeaders_SingleOrDefault_PreprocessQuery))
            __OrderHeaders_AllEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)("OrderHeaders_All", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __OrderHeaders_All_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderHeaders_All_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrderHeaders_All_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __OrderHeaders_All_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __OrderHeaders_All_PreprocessQuery))
            __Products_SingleEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Product)("Products_Single", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __Products_Single_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Products_Single_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Products_Single_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __Products_Single_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Products_Single_PreprocessQuery))
            __Products_SingleOrDefaultEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Product)("Products_SingleOrDefault", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __Products_SingleOrDefault_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Products_SingleOrDefault_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Products_SingleOrDefault_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __Products_SingleOrDefault_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Products_SingleOrDefault_PreprocessQuery))
            __Products_AllEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Product)("Products_All", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __Products_All_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Products_All_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __Products_All_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __Products_All_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __Products_All_PreprocessQuery))
            __OrdersFromTheUnitedStatesQueryEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)("OrdersFromTheUnitedStatesQuery", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __OrdersFromTheUnitedStatesQuery_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrdersFromTheUnitedStatesQuery_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrdersFromTheUnitedStatesQuery_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __OrdersFromTheUnitedStatesQuery_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __OrdersFromTheUnitedStatesQuery_PreprocessQuery))
            __ShipCitiesDifferentThanCustomerCityEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)("ShipCitiesDifferentThanCustomerCity", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __ShipCitiesDifferentThanCustomerCity_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __ShipCitiesDifferentThanCustomerCity_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __ShipCitiesDifferentThanCustomerCity_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __ShipCitiesDifferentThanCustomerCity_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __ShipCitiesDifferentThanCustomerCity_PreprocessQuery))
            __DiscountedOrderDetailsEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderDetail)("DiscountedOrderDetails", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __DiscountedOrderDetails_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __DiscountedOrderDetails_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __DiscountedOrderDetails_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __DiscountedOrderDetails_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __DiscountedOrderDetails_PreprocessQuery))
            __OrdersByCustomerIdQueryEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, OrderHeader)("OrdersByCustomerIdQuery", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __OrdersByCustomerIdQuery_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrdersByCustomerIdQuery_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __OrdersByCustomerIdQuery_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __OrdersByCustomerIdQuery_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __OrdersByCustomerIdQuery_PreprocessQuery))
            __MostActiveCustomersEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Customer)("MostActiveCustomers", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __MostActiveCustomers_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __MostActiveCustomers_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __MostActiveCustomers_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __MostActiveCustomers_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __MostActiveCustomers_PreprocessQuery))
            __SortedCustomersQueryEntry = New Global.Microsoft.LightSwitch.Details.Framework.Server.QueryOperationEntry(Of ApplicationDataService, Customer)("SortedCustomersQuery", New Global.System.Func(Of ApplicationDataService, Boolean, Boolean)(AddressOf __SortedCustomersQuery_CanExecute), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __SortedCustomersQuery_Executing), New Global.System.Action(Of ApplicationDataService, Object())(AddressOf __SortedCustomersQuery_Executed), New Global.System.Action(Of ApplicationDataService, Object(), Global.System.Exception)(AddressOf __SortedCustomersQuery_Failed), New Global.System.Func(Of ApplicationDataService, Object(), Global.System.Linq.IQueryable)(AddressOf __SortedCustomersQuery_PreprocessQuery))
        End Sub

        ''' <summary>
        ''' The class is never created; only its shared members are used.
        ''' </summary>
        Private Sub New()
        End Sub

        Private Shared Function __Customers_CanInsert(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Customers_CanInsert(result)
            Return result
        End Function

        Private Shared Function __Customers_CanUpdate(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Customers_CanUpdate(result)
            Return result
        End Function

        Private Shared Function __Customers_CanDelete(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Customers_CanDelete(result)
            Return result
        End Function

        Private Shared Function __Customers_CanRead(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Customers_CanRead(result)
            Return result
        End Function

        Private Shared Sub __Customers_Inserting(ByVal dataService As ApplicationDataService, ByVal entity As Customer)
        End Sub

        Private Shared Sub __Customers_Inserted(ByVal dataService As ApplicationDataService, ByVal entity As Customer)
        End Sub

        Private Shared Sub __Customers_Updating(ByVal dataService As ApplicationDataService, ByVal entity As Customer)
        End Sub

        Private Shared Sub __Customers_Updated(ByVal dataService As ApplicationDataService, ByVal entity As Customer)
        End Sub

        Private Shared Sub __Customers_Deleting(ByVal dataService As ApplicationDataService, ByVal entity As Customer)
        End Sub

        Private Shared Sub __Customers_Deleted(ByVal dataService As ApplicationDataService, ByVal entity As Customer)
        End Sub

        Private Shared Sub __Customers_Validate(ByVal dataService As ApplicationDataService, ByVal entity As Customer, ByVal results As Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)
        End Sub

        Private Shared Function __Invoices_CanInsert(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Invoices_CanInsert(result)
            Return result
        End Function

        Private Shared Function __Invoices_CanUpdate(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Invoices_CanUpdate(result)
            Return result
        End Function

        Private Shared Function __Invoices_CanDelete(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Invoices_CanDelete(result)
            Return result
        End Function

        Private Shared Function __Invoices_CanRead(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Invoices_CanRead(result)
            Return result
        End Function

        Private Shared Sub __Invoices_Inserting(ByVal dataService As ApplicationDataService, ByVal entity As Invoice)
        End Sub

        Private Shared Sub __Invoices_Inserted(ByVal dataService As ApplicationDataService, ByVal entity As Invoice)
        End Sub

        Private Shared Sub __Invoices_Updating(ByVal dataService As ApplicationDataService, ByVal entity As Invoice)
        End Sub

        Private Shared Sub __Invoices_Updated(ByVal dataService As ApplicationDataService, ByVal entity As Invoice)
        End Sub

        Private Shared Sub __Invoices_Deleting(ByVal dataService As ApplicationDataService, ByVal entity As Invoice)
        End Sub

        Private Shared Sub __Invoices_Deleted(ByVal dataService As ApplicationDataService, ByVal entity As Invoice)
        End Sub

        Private Shared Sub __Invoices_Validate(ByVal dataService As ApplicationDataService, ByVal entity As Invoice, ByVal results As Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)
        End Sub

        Private Shared Function __OrderDetails_CanInsert(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.OrderDetails_CanInsert(result)
            Return result
        End Function

        Private Shared Function __OrderDetails_CanUpdate(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.OrderDetails_CanUpdate(result)
            Return result
        End Function

        Private Shared Function __OrderDetails_CanDelete(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.OrderDetails_CanDelete(result)
            Return result
        End Function

        Private Shared Function __OrderDetails_CanRead(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.OrderDetails_CanRead(result)
            Return result
        End Function

        Private Shared Sub __OrderDetails_Inserting(ByVal dataService As ApplicationDataService, ByVal entity As OrderDetail)
        End Sub

        Private Shared Sub __OrderDetails_Inserted(ByVal dataService As ApplicationDataService, ByVal entity As OrderDetail)
        End Sub

        Private Shared Sub __OrderDetails_Updating(ByVal dataService As ApplicationDataService, ByVal entity As OrderDetail)
        End Sub

        Private Shared Sub __OrderDetails_Updated(ByVal dataService As ApplicationDataService, ByVal entity As OrderDetail)
        End Sub

        Private Shared Sub __OrderDetails_Deleting(ByVal dataService As ApplicationDataService, ByVal entity As OrderDetail)
        End Sub

        Private Shared Sub __OrderDetails_Deleted(ByVal dataService As ApplicationDataService, ByVal entity As OrderDetail)
        End Sub

        Private Shared Sub __OrderDetails_Validate(ByVal dataService As ApplicationDataService, ByVal entity As OrderDetail, ByVal results As Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)
            dataService.OrderDetails_Validate(entity, results)
        End Sub

        Private Shared Function __OrderHeaders_CanInsert(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.OrderHeaders_CanInsert(result)
            Return result
        End Function

        Private Shared Function __OrderHeaders_CanUpdate(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.OrderHeaders_CanUpdate(result)
            Return result
        End Function

        Private Shared Function __OrderHeaders_CanDelete(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.OrderHeaders_CanDelete(result)
            Return result
        End Function

        Private Shared Function __OrderHeaders_CanRead(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.OrderHeaders_CanRead(result)
            Return result
        End Function

        Private Shared Sub __OrderHeaders_Inserting(ByVal dataService As ApplicationDataService, ByVal entity As OrderHeader)
        End Sub

        Private Shared Sub __OrderHeaders_Inserted(ByVal dataService As ApplicationDataService, ByVal entity As OrderHeader)
        End Sub

        Private Shared Sub __OrderHeaders_Updating(ByVal dataService As ApplicationDataService, ByVal entity As OrderHeader)
        End Sub

        Private Shared Sub __OrderHeaders_Updated(ByVal dataService As ApplicationDataService, ByVal entity As OrderHeader)
        End Sub

        Private Shared Sub __OrderHeaders_Deleting(ByVal dataService As ApplicationDataService, ByVal entity As OrderHeader)
        End Sub

        Private Shared Sub __OrderHeaders_Deleted(ByVal dataService As ApplicationDataService, ByVal entity As OrderHeader)
        End Sub

        Private Shared Sub __OrderHeaders_Validate(ByVal dataService As ApplicationDataService, ByVal entity As OrderHeader, ByVal results As Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)
        End Sub

        Private Shared Function __Products_CanInsert(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Products_CanInsert(result)
            Return result
        End Function

        Private Shared Function __Products_CanUpdate(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Products_CanUpdate(result)
            Return result
        End Function

        Private Shared Function __Products_CanDelete(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Products_CanDelete(result)
            Return result
        End Function

        Private Shared Function __Products_CanRead(ByVal dataService As ApplicationDataService) As Boolean
            Dim result As Boolean = True
            dataService.Products_CanRead(result)
            Return result
        End Function

        Private Shared Sub __Products_Inserting(ByVal dataService As ApplicationDataService, ByVal entity As Product)
        End Sub

        Private Shared Sub __Products_Inserted(ByVal dataService As ApplicationDataService, ByVal entity As Product)
        End Sub

        Private Shared Sub __Products_Updating(ByVal dataService As ApplicationDataService, ByVal entity As Product)
        End Sub

        Private Shared Sub __Products_Updated(ByVal dataService As ApplicationDataService, ByVal entity As Product)
        End Sub

        Private Shared Sub __Products_Deleting(ByVal dataService As ApplicationDataService, ByVal entity As Product)
        End Sub

        Private Shared Sub __Products_Deleted(ByVal dataService As ApplicationDataService, ByVal entity As Product)
        End Sub

        Private Shared Sub __Products_Validate(ByVal dataService As ApplicationDataService, ByVal entity As Product, ByVal results As Global.Microsoft.LightSwitch.EntitySetValidationResultsBuilder)
            dataService.Products_Validate(entity, results)
        End Sub

        Private Shared Function __SaveChanges_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __SaveChanges_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
            dataService.SaveChanges_Executing()
        End Sub

        Private Shared Sub __SaveChanges_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __SaveChanges_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __Customers_Single_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Customers_Single_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Customers_Single_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Customers_Single_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __Customers_Single_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Customer) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Customer))
            Return query
        End Function

        Private Shared Function __Customers_SingleOrDefault_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Customers_SingleOrDefault_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Customers_SingleOrDefault_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Customers_SingleOrDefault_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __Customers_SingleOrDefault_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Customer) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Customer))
            Return query
        End Function

        Private Shared Function __Customers_All_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Customers_All_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Customers_All_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Customers_All_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __Customers_All_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Customer) = DirectCast(args(0), Global.System.Linq.IQueryable(Of Customer))
            Return query
        End Function

        Private Shared Function __Invoices_Single_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Invoices_Single_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Invoices_Single_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Invoices_Single_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __Invoices_Single_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Invoice) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Invoice))
            Return query
        End Function

        Private Shared Function __Invoices_SingleOrDefault_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Invoices_SingleOrDefault_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Invoices_SingleOrDefault_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Invoices_SingleOrDefault_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __Invoices_SingleOrDefault_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Invoice) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Invoice))
            Return query
        End Function

        Private Shared Function __Invoices_All_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Invoices_All_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Invoices_All_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Invoices_All_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __Invoices_All_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Invoice) = DirectCast(args(0), Global.System.Linq.IQueryable(Of Invoice))
            Return query
        End Function

        Private Shared Function __OrderDetails_Single_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __OrderDetails_Single_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderDetails_Single_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderDetails_Single_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __OrderDetails_Single_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of OrderDetail) = DirectCast(args(1), Global.System.Linq.IQueryable(Of OrderDetail))
            Return query
        End Function

        Private Shared Function __OrderDetails_SingleOrDefault_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __OrderDetails_SingleOrDefault_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderDetails_SingleOrDefault_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderDetails_SingleOrDefault_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __OrderDetails_SingleOrDefault_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of OrderDetail) = DirectCast(args(1), Global.System.Linq.IQueryable(Of OrderDetail))
            Return query
        End Function

        Private Shared Function __OrderDetails_All_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __OrderDetails_All_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderDetails_All_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderDetails_All_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __OrderDetails_All_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of OrderDetail) = DirectCast(args(0), Global.System.Linq.IQueryable(Of OrderDetail))
            Return query
        End Function

        Private Shared Function __OrderHeaders_Single_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __OrderHeaders_Single_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderHeaders_Single_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderHeaders_Single_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __OrderHeaders_Single_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of OrderHeader) = DirectCast(args(1), Global.System.Linq.IQueryable(Of OrderHeader))
            Return query
        End Function

        Private Shared Function __OrderHeaders_SingleOrDefault_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __OrderHeaders_SingleOrDefault_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderHeaders_SingleOrDefault_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderHeaders_SingleOrDefault_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __OrderHeaders_SingleOrDefault_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of OrderHeader) = DirectCast(args(1), Global.System.Linq.IQueryable(Of OrderHeader))
            Return query
        End Function

        Private Shared Function __OrderHeaders_All_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __OrderHeaders_All_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderHeaders_All_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrderHeaders_All_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __OrderHeaders_All_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of OrderHeader) = DirectCast(args(0), Global.System.Linq.IQueryable(Of OrderHeader))
            Return query
        End Function

        Private Shared Function __Products_Single_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Products_Single_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Products_Single_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Products_Single_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __Products_Single_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Product) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Product))
            Return query
        End Function

        Private Shared Function __Products_SingleOrDefault_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Products_SingleOrDefault_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Products_SingleOrDefault_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Products_SingleOrDefault_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __Products_SingleOrDefault_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Product) = DirectCast(args(1), Global.System.Linq.IQueryable(Of Product))
            Return query
        End Function

        Private Shared Function __Products_All_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            Return canExecute
        End Function

        Private Shared Sub __Products_All_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Products_All_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __Products_All_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __Products_All_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Product) = DirectCast(args(0), Global.System.Linq.IQueryable(Of Product))
            Return query
        End Function

        Private Shared Function __OrdersFromTheUnitedStatesQuery_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            dataService.OrdersFromTheUnitedStatesQuery_CanExecute(canExecute)
            Return canExecute
        End Function

        Private Shared Sub __OrdersFromTheUnitedStatesQuery_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrdersFromTheUnitedStatesQuery_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrdersFromTheUnitedStatesQuery_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __OrdersFromTheUnitedStatesQuery_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of OrderHeader) = DirectCast(args(0), Global.System.Linq.IQueryable(Of OrderHeader))
            Return query
        End Function

        Private Shared Function __ShipCitiesDifferentThanCustomerCity_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            dataService.ShipCitiesDifferentThanCustomerCity_CanExecute(canExecute)
            Return canExecute
        End Function

        Private Shared Sub __ShipCitiesDifferentThanCustomerCity_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __ShipCitiesDifferentThanCustomerCity_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __ShipCitiesDifferentThanCustomerCity_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __ShipCitiesDifferentThanCustomerCity_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of OrderHeader) = DirectCast(args(0), Global.System.Linq.IQueryable(Of OrderHeader))
            Return query
        End Function

        Private Shared Function __DiscountedOrderDetails_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            dataService.DiscountedOrderDetails_CanExecute(canExecute)
            Return canExecute
        End Function

        Private Shared Sub __DiscountedOrderDetails_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __DiscountedOrderDetails_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __DiscountedOrderDetails_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __DiscountedOrderDetails_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of OrderDetail) = DirectCast(args(0), Global.System.Linq.IQueryable(Of OrderDetail))
            Return query
        End Function

        Private Shared Function __OrdersByCustomerIdQuery_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            dataService.OrdersByCustomerIdQuery_CanExecute(canExecute)
            Return canExecute
        End Function

        Private Shared Sub __OrdersByCustomerIdQuery_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrdersByCustomerIdQuery_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __OrdersByCustomerIdQuery_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' CustomerId is at args(0) and the query at args(1). The user method gets both and may
        ''' replace the query through its ByRef parameter.
        ''' </summary>
        Private Shared Function __OrdersByCustomerIdQuery_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of OrderHeader) = DirectCast(args(1), Global.System.Linq.IQueryable(Of OrderHeader))
            dataService.OrdersByCustomerIdQuery_PreprocessQuery(CType(args(0), Global.System.Nullable(Of Integer)), query)
            Return query
        End Function

        Private Shared Function __MostActiveCustomers_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            dataService.MostActiveCustomers_CanExecute(canExecute)
            Return canExecute
        End Function

        Private Shared Sub __MostActiveCustomers_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __MostActiveCustomers_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __MostActiveCustomers_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        ''' <summary>
        ''' The query takes no parameters, so the query sits at args(0). The user method may
        ''' replace it through its ByRef parameter.
        ''' </summary>
        Private Shared Function __MostActiveCustomers_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Customer) = DirectCast(args(0), Global.System.Linq.IQueryable(Of Customer))
            dataService.MostActiveCustomers_PreprocessQuery(query)
            Return query
        End Function

        Private Shared Function __SortedCustomersQuery_CanExecute(ByVal dataService As ApplicationDataService, ByVal canExecute As Boolean) As Boolean
            dataService.SortedCustomersQuery_CanExecute(canExecute)
            Return canExecute
        End Function

        Private Shared Sub __SortedCustomersQuery_Executing(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __SortedCustomersQuery_Executed(ByVal dataService As ApplicationDataService, ByVal args As Object())
        End Sub

        Private Shared Sub __SortedCustomersQuery_Failed(ByVal dataService As ApplicationDataService, ByVal args As Object(), ByVal ex As Global.System.Exception)
        End Sub

        Private Shared Function __SortedCustomersQuery_PreprocessQuery(ByVal dataService As ApplicationDataService, ByVal args As Object()) As Global.System.Linq.IQueryable
            Dim query As Global.System.Linq.IQueryable(Of Customer) = DirectCast(args(0), Global.System.Linq.IQueryable(Of Customer))
            Return query
        End Function

    End Class

End Class
