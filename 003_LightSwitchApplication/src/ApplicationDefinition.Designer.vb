Imports System.CodeDom.Compiler
Imports System.Collections.ObjectModel
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base

#Region "Application class"

<GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
Partial Public NotInheritable Class Application
    Inherits Microsoft.LightSwitch.Framework.Client.ClientApplication(Of Application, Application.DetailsClass, DataWorkspace)

    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub New(ByVal applicationDefinition As Microsoft.LightSwitch.Model.IApplicationDefinition)
        MyBase.New(applicationDefinition)
        Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of Application, Application.DetailsClass).Initialize(Me)
    End Sub

    ''' <summary>
    ''' Gets the single instance object for this application.
    ''' Use this to access static members from anywhere in your code.
    ''' </summary>        
    <System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Shared Shadows ReadOnly Property Current() As Application
        Get
            Return CType(Microsoft.LightSwitch.Framework.Client.ClientApplication(Of Application, Application.DetailsClass).Current, Application)
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowEditableProductsGrid()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowEditableProductsGrid)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowCreateNewCustomer()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowCreateNewCustomer)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowCreateNewOrderHeader()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowCreateNewOrderHeader)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowCreateNewInvoice()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowCreateNewInvoice)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowCreateNewProduct()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowCreateNewProduct)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowInvoicesListDetail()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowInvoicesListDetail)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowSearchCustomers()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowSearchCustomers)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowSearchInvoices()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowSearchInvoices)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowSearchProducts()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowSearchProducts)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowCustomersListDetail()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowCustomersListDetail)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowOrderHeadersListDetail()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowOrderHeadersListDetail)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowCustomerOrdersListDetail()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowCustomerOrdersListDetail)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowCustomerDetail(ByVal CustomerId As Integer)
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowCustomerDetail, CustomerId)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowSearchOrdersFromTheUSA()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowSearchOrdersFromTheUSA)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowSearchShipCitiesDifferentThanCustomerCity()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowSearchShipCitiesDifferentThanCustomerCity)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowSearchDiscountedOrderDetails()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowSearchDiscountedOrderDetails)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowEditableOrdersByCustomerIdQueryGrid()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowEditableOrdersByCustomerIdQueryGrid)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowSearchMostActiveCustomers()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowSearchMostActiveCustomers)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowSearchOrdersByCustomerCountry()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowSearchOrdersByCustomerCountry)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowSearchSortedCustomersQuery()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowSearchSortedCustomersQuery)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowCreateNewEmployee()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowCreateNewEmployee)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowCreateNewShipper()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowCreateNewShipper)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowSearchShippers()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowSearchShippers)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public Sub ShowEmployeesListDetail()
        CType(Me.Details, Microsoft.LightSwitch.Details.Client.IClientApplicationDetails).InvokeMethod(Me.Details.Methods.ShowEmployeesListDetail)
    End Sub

    Private Sub SearchEmployees_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Employees")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub CreateNewCustomer_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_Add_Customers")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub CreateNewEmployee_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_Add_Employees")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub CreateNewInvoice_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_Add_Invoices")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub CreateNewOrderHeader_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_Add_Orders")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub CreateNewProduct_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_Add_Products")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub CustomerOrdersListDetail_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_Add_Customers") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Delete_Customers") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Edit_Customers") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_Customers") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Add_Orders") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Edit_Orders") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Delete_Orders") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_Orders")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub CustomersListDetail_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_Add_Customers") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Delete_Customers") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Edit_Customers") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub EditableProductsGrid_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_Add_Products") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Delete_Products") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Edit_Products") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_Products")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub EmployeesListDetail_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_Add_Employees") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Edit_Employees") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Delete_Employees") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_Employees")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub InvoicesListDetail_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_Add_Invoices") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Edit_Invoices") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_Invoices") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Delete_Invoices") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_Orders")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub OrderHeadersListDetail_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_Add_Orders") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Edit_Orders") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_Orders") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Delete_Orders") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_OrderDetails") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Add_OrderDetails") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Edit_OrderDetails") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_Delete_OrderDetails")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub SearchCustomers_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub SearchDiscountedOrderDetails_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_OrderDetails")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub SearchInvoices_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Invoices")
    End Sub

    Private Sub SearchOrderHeadersByCustomerCountry_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Customers") And Me.User.HasPermission("LightSwitchApplication:Can_View_Orders")
    End Sub

    Private Sub SearchOrderHeadersByCustomerIdQuery_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Orders") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

    Private Sub SearchOrderHeadersFromTheUnitedStatesQuery_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Orders")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub SearchProducts_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Products")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub SearchShipCitiesDifferentThanCustomerCity_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub SearchMostActiveCustomers_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub SearchSortedCustomersQuery_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub SearchOrdersFromTheUSA_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Orders")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub SearchOrdersByCustomerCountry_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Orders") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Private Sub EditableOrdersByCustomerIdQueryGrid_CanRun(ByRef result As Boolean)
        result = Me.User.HasPermission("LightSwitchApplication:Can_View_Orders") AndAlso
            Me.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

End Class

#End Region

#Region "Application class details"

Partial Public Class Application

    ''' <summary>
    ''' Provides details of the containing object's properties, commands, and methods.
    ''' This class cannot be inherited.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
    Public NotInheritable Class DetailsClass
        Inherits Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of Application, DetailsClass, DetailsClass.PropertySet, DetailsClass.CommandSet, DetailsClass.MethodSet)

        #Region "Initialization"

        Shared Sub New()
            Dim commandEntry As ApplicationCommand(Of Application, DetailsClass).Entry = CommandSetProperties.ShowEditableProductsGrid
            Dim methodEntry As ApplicationMethod(Of Application, DetailsClass).Entry = MethodSetProperties.ShowEditableProductsGrid
        End Sub

        #Region "Standard stuff"

        <System.Diagnostics.DebuggerBrowsableAttribute(System.Diagnostics.DebuggerBrowsableState.Never)>
        Private Shared ReadOnly __ApplicationEntry As ApplicationDetails(Of Application, DetailsClass).Entry = New Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of Application, DetailsClass).Entry(AddressOf __Application_Initialized, AddressOf __Application_LoggedIn)

        Private Shared Sub __Application_Initialized(instance As Application)
        End Sub

        Private Shared Sub __Application_LoggedIn(instance As Application)
        End Sub

        Public Sub New()
        End Sub

        Public Shadows ReadOnly Property Properties() As PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        Public Shadows ReadOnly Property Commands() As CommandSet
            Get
                Return MyBase.Commands
            End Get
        End Property

        Public Shadows ReadOnly Property Methods() As MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property

        #End Region

        #End Region

        Private _ShowEditableProductsGridMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowCreateNewCustomerMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowCreateNewOrderHeaderMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowCreateNewInvoiceMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowCreateNewProductMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowInvoicesListDetailMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowSearchCustomersMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowSearchInvoicesMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowSearchProductsMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowCustomersListDetailMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowOrderHeadersListDetailMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowCustomerOrdersListDetailMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowCustomerDetailMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowSearchOrdersFromTheUSAMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowSearchShipCitiesDifferentThanCustomerCityMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowSearchDiscountedOrderDetailsMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowEditableOrdersByCustomerIdQueryGridMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowSearchMostActiveCustomersMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowSearchOrdersByCustomerCountryMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowSearchSortedCustomersQueryMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowCreateNewEmployeeMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowCreateNewShipperMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowSearchShippersMethod As ApplicationMethod(Of Application, DetailsClass).Data
        Private _ShowEmployeesListDetailMethod As ApplicationMethod(Of Application, DetailsClass).Data

        Private _ShowEditableProductsGridCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowCreateNewCustomerCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowCreateNewOrderHeaderCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowCreateNewInvoiceCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowCreateNewProductCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowInvoicesListDetailCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowSearchCustomersCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowSearchInvoicesCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowSearchProductsCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowCustomersListDetailCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowOrderHeadersListDetailCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowCustomerOrdersListDetailCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowSearchOrdersFromTheUSACommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowSearchShipCitiesDifferentThanCustomerCityCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowSearchDiscountedOrderDetailsCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowEditableOrdersByCustomerIdQueryGridCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowSearchMostActiveCustomersCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowSearchOrdersByCustomerCountryCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowSearchSortedCustomersQueryCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowCreateNewEmployeeCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowCreateNewShipperCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowSearchShippersCommand As ApplicationCommand(Of Application, DetailsClass).Data
        Private _ShowEmployeesListDetailCommand As ApplicationCommand(Of Application, DetailsClass).Data

        Protected Overrides Function CreateScreen(screenName As String, ParamArray args() As Object) As Microsoft.LightSwitch.Client.IScreenObject
            Select Case screenName
                Case "EditableProductsGrid"
                    Return EditableProductsGrid.CreateInstance
                Case "CreateNewCustomer"
                    Return CreateNewCustomer.CreateInstance
                Case "CreateNewOrderHeader"
                    Return CreateNewOrderHeader.CreateInstance
                Case "CreateNewInvoice"
                    Return CreateNewInvoice.CreateInstance
                Case "CreateNewProduct"
                    Return CreateNewProduct.CreateInstance
                Case "InvoicesListDetail"
                    Return InvoicesListDetail.CreateInstance
                Case "SearchCustomers"
                    Return SearchCustomers.CreateInstance
                Case "SearchInvoices"
                    Return SearchInvoices.CreateInstance
                Case "SearchProducts"
                    Return SearchProducts.CreateInstance
                Case "CustomersListDetail"
                    Return CustomersListDetail.CreateInstance
                Case "OrderHeadersListDetail"
                    Return OrderHeadersListDetail.CreateInstance
                Case "CustomerOrdersListDetail"
                    Return CustomerOrdersListDetail.CreateInstance
                Case "CustomerDetail"
                    Return CustomerDetail.CreateInstance(CInt(args(0)))
                Case "SearchOrdersFromTheUSA"
                    Return SearchOrdersFromTheUSA.CreateInstance
                Case "SearchShipCitiesDifferentThanCustomerCity"
                    Return SearchShipCitiesDifferentThanCustomerCity.CreateInstance
                Case "SearchDiscountedOrderDetails"
                    Return SearchDiscountedOrderDetails.CreateInstance
                Case "EditableOrdersByCustomerIdQueryGrid"
                    Return EditableOrdersByCustomerIdQueryGrid.CreateInstance
                Case "SearchMostActiveCustomers"
                    Return SearchMostActiveCustomers.CreateInstance
                Case "SearchOrdersByCustomerCountry"
                    Return SearchOrdersByCustomerCountry.CreateInstance
                Case "SearchSortedCustomersQuery"
                    Return SearchSortedCustomersQuery.CreateInstance
                Case "CreateNewEmployee"
                    Return CreateNewEmployee.CreateInstance
                Case "CreateNewShipper"
                    Return CreateNewShipper.CreateInstance
                Case "SearchShippers"
                    Return SearchShippers.CreateInstance
                Case "EmployeesListDetail"
                    Return EmployeesListDetail.CreateInstance
                Case Else
                    Return MyBase.CreateScreen(screenName, args)
            End Select
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Public NotInheritable Class PropertySet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationPropertySet(Of Application, DetailsClass)

        End Class

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never), GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Public NotInheritable Class CommandSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationCommandSet(Of Application, DetailsClass)

            Public ReadOnly Property ShowEditableProductsGrid As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowEditableProductsGrid)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewCustomer As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowCreateNewCustomer)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewOrderHeader As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowCreateNewOrderHeader)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewInvoice As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowCreateNewInvoice)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewProduct As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowCreateNewProduct)
                End Get
            End Property

            Public ReadOnly Property ShowInvoicesListDetail As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowInvoicesListDetail)
                End Get
            End Property

            Public ReadOnly Property ShowSearchCustomers As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowSearchCustomers)
                End Get
            End Property

            Public ReadOnly Property ShowSearchInvoices As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowSearchInvoices)
                End Get
            End Property

            Public ReadOnly Property ShowSearchProducts As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowSearchProducts)
                End Get
            End Property

            Public ReadOnly Property ShowCustomersListDetail As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowCustomersListDetail)
                End Get
            End Property

            Public ReadOnly Property ShowOrderHeadersListDetail As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowOrderHeadersListDetail)
                End Get
            End Property

            Public ReadOnly Property ShowCustomerOrdersListDetail As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowCustomerOrdersListDetail)
                End Get
            End Property

            Public ReadOnly Property ShowSearchOrdersFromTheUSA As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowSearchOrdersFromTheUSA)
                End Get
            End Property

            Public ReadOnly Property ShowSearchShipCitiesDifferentThanCustomerCity As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowSearchShipCitiesDifferentThanCustomerCity)
                End Get
            End Property

            Public ReadOnly Property ShowSearchDiscountedOrderDetails As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowSearchDiscountedOrderDetails)
                End Get
            End Property

            Public ReadOnly Property ShowEditableOrdersByCustomerIdQueryGrid As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowEditableOrdersByCustomerIdQueryGrid)
                End Get
            End Property

            Public ReadOnly Property ShowSearchMostActiveCustomers As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowSearchMostActiveCustomers)
                End Get
            End Property

            Public ReadOnly Property ShowSearchOrdersByCustomerCountry As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowSearchOrdersByCustomerCountry)
                End Get
            End Property

            Public ReadOnly Property ShowSearchSortedCustomersQuery As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowSearchSortedCustomersQuery)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewEmployee As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowCreateNewEmployee)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewShipper As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowCreateNewShipper)
                End Get
            End Property

            Public ReadOnly Property ShowSearchShippers As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowSearchShippers)
                End Get
            End Property

            Public ReadOnly Property ShowEmployeesListDetail As ApplicationCommand(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(CommandSetProperties.ShowEmployeesListDetail)
                End Get
            End Property

        End Class

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        <GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Public NotInheritable Class MethodSet
            Inherits Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationMethodSet(Of Application, DetailsClass)

            Public ReadOnly Property ShowEditableProductsGrid As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowEditableProductsGrid)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewCustomer As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowCreateNewCustomer)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewOrderHeader As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowCreateNewOrderHeader)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewInvoice As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowCreateNewInvoice)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewProduct As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowCreateNewProduct)
                End Get
            End Property

            Public ReadOnly Property ShowInvoicesListDetail As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowInvoicesListDetail)
                End Get
            End Property

            Public ReadOnly Property ShowSearchCustomers As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowSearchCustomers)
                End Get
            End Property

            Public ReadOnly Property ShowSearchInvoices As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowSearchInvoices)
                End Get
            End Property

            Public ReadOnly Property ShowSearchProducts As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowSearchProducts)
                End Get
            End Property

            Public ReadOnly Property ShowCustomersListDetail As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowCustomersListDetail)
                End Get
            End Property

            Public ReadOnly Property ShowOrderHeadersListDetail As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowOrderHeadersListDetail)
                End Get
            End Property

            Public ReadOnly Property ShowCustomerOrdersListDetail As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowCustomerOrdersListDetail)
                End Get
            End Property

            Public ReadOnly Property ShowCustomerDetail As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowCustomerDetail)
                End Get
            End Property

            Public ReadOnly Property ShowSearchOrdersFromTheUSA As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowSearchOrdersFromTheUSA)
                End Get
            End Property

            Public ReadOnly Property ShowSearchShipCitiesDifferentThanCustomerCity As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowSearchShipCitiesDifferentThanCustomerCity)
                End Get
            End Property

            Public ReadOnly Property ShowSearchDiscountedOrderDetails As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowSearchDiscountedOrderDetails)
                End Get
            End Property

            Public ReadOnly Property ShowEditableOrdersByCustomerIdQueryGrid As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowEditableOrdersByCustomerIdQueryGrid)
                End Get
            End Property

            Public ReadOnly Property ShowSearchMostActiveCustomers As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowSearchMostActiveCustomers)
                End Get
            End Property

            Public ReadOnly Property ShowSearchOrdersByCustomerCountry As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowSearchOrdersByCustomerCountry)
                End Get
            End Property

            Public ReadOnly Property ShowSearchSortedCustomersQuery As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowSearchSortedCustomersQuery)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewEmployee As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowCreateNewEmployee)
                End Get
            End Property

            Public ReadOnly Property ShowCreateNewShipper As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowCreateNewShipper)
                End Get
            End Property

            Public ReadOnly Property ShowSearchShippers As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowSearchShippers)
                End Get
            End Property

            Public ReadOnly Property ShowEmployeesListDetail As ApplicationMethod(Of Application, DetailsClass)
                Get
                    Return MyBase.GetItem(MethodSetProperties.ShowEmployeesListDetail)
                End Get
            End Property

        End Class

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        <GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Friend NotInheritable Class PropertySetProperties
        End Class

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        <GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Friend NotInheritable Class CommandSetProperties

            Public Shared ReadOnly ShowEditableProductsGrid As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowEditableProductsGrid", AddressOf _ShowEditableProductsGrid_Stub, AddressOf _ShowEditableProductsGrid_CreateExecutableObject)

            Private Shared Sub _ShowEditableProductsGrid_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowEditableProductsGridCommand, sf)
            End Sub

            Private Shared Function _ShowEditableProductsGrid_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowEditableProductsGrid.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowCreateNewCustomer As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowCreateNewCustomer", AddressOf _ShowCreateNewCustomer_Stub, AddressOf _ShowCreateNewCustomer_CreateExecutableObject)

            Private Shared Sub _ShowCreateNewCustomer_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewCustomerCommand, sf)
            End Sub

            Private Shared Function _ShowCreateNewCustomer_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowCreateNewCustomer.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowCreateNewOrderHeader As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowCreateNewOrderHeader", AddressOf _ShowCreateNewOrderHeader_Stub, AddressOf _ShowCreateNewOrderHeader_CreateExecutableObject)

            Private Shared Sub _ShowCreateNewOrderHeader_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewOrderHeaderCommand, sf)
            End Sub

            Private Shared Function _ShowCreateNewOrderHeader_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowCreateNewOrderHeader.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowCreateNewInvoice As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowCreateNewInvoice", AddressOf _ShowCreateNewInvoice_Stub, AddressOf _ShowCreateNewInvoice_CreateExecutableObject)

            Private Shared Sub _ShowCreateNewInvoice_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewInvoiceCommand, sf)
            End Sub

            Private Shared Function _ShowCreateNewInvoice_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowCreateNewInvoice.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowCreateNewProduct As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowCreateNewProduct", AddressOf _ShowCreateNewProduct_Stub, AddressOf _ShowCreateNewProduct_CreateExecutableObject)

            Private Shared Sub _ShowCreateNewProduct_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewProductCommand, sf)
            End Sub

            Private Shared Function _ShowCreateNewProduct_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowCreateNewProduct.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowInvoicesListDetail As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowInvoicesListDetail", AddressOf _ShowInvoicesListDetail_Stub, AddressOf _ShowInvoicesListDetail_CreateExecutableObject)

            Private Shared Sub _ShowInvoicesListDetail_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowInvoicesListDetailCommand, sf)
            End Sub

            Private Shared Function _ShowInvoicesListDetail_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowInvoicesListDetail.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowSearchCustomers As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowSearchCustomers", AddressOf _ShowSearchCustomers_Stub, AddressOf _ShowSearchCustomers_CreateExecutableObject)

            Private Shared Sub _ShowSearchCustomers_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchCustomersCommand, sf)
            End Sub

            Private Shared Function _ShowSearchCustomers_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowSearchCustomers.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowSearchInvoices As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowSearchInvoices", AddressOf _ShowSearchInvoices_Stub, AddressOf _ShowSearchInvoices_CreateExecutableObject)

            Private Shared Sub _ShowSearchInvoices_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchInvoicesCommand, sf)
            End Sub

            Private Shared Function _ShowSearchInvoices_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowSearchInvoices.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowSearchProducts As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowSearchProducts", AddressOf _ShowSearchProducts_Stub, AddressOf _ShowSearchProducts_CreateExecutableObject)

            Private Shared Sub _ShowSearchProducts_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchProductsCommand, sf)
            End Sub

            Private Shared Function _ShowSearchProducts_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowSearchProducts.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowCustomersListDetail As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowCustomersListDetail", AddressOf _ShowCustomersListDetail_Stub, AddressOf _ShowCustomersListDetail_CreateExecutableObject)

            Private Shared Sub _ShowCustomersListDetail_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCustomersListDetailCommand, sf)
            End Sub

            Private Shared Function _ShowCustomersListDetail_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowCustomersListDetail.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowOrderHeadersListDetail As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowOrderHeadersListDetail", AddressOf _ShowOrderHeadersListDetail_Stub, AddressOf _ShowOrderHeadersListDetail_CreateExecutableObject)

            Private Shared Sub _ShowOrderHeadersListDetail_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowOrderHeadersListDetailCommand, sf)
            End Sub

            Private Shared Function _ShowOrderHeadersListDetail_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowOrderHeadersListDetail.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowCustomerOrdersListDetail As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowCustomerOrdersListDetail", AddressOf _ShowCustomerOrdersListDetail_Stub, AddressOf _ShowCustomerOrdersListDetail_CreateExecutableObject)

            Private Shared Sub _ShowCustomerOrdersListDetail_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCustomerOrdersListDetailCommand, sf)
            End Sub

            Private Shared Function _ShowCustomerOrdersListDetail_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowCustomerOrdersListDetail.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowSearchOrdersFromTheUSA As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowSearchOrdersFromTheUSA", AddressOf _ShowSearchOrdersFromTheUSA_Stub, AddressOf _ShowSearchOrdersFromTheUSA_CreateExecutableObject)

            Private Shared Sub _ShowSearchOrdersFromTheUSA_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchOrdersFromTheUSACommand, sf)
            End Sub

            Private Shared Function _ShowSearchOrdersFromTheUSA_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowSearchOrdersFromTheUSA.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowSearchShipCitiesDifferentThanCustomerCity As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowSearchShipCitiesDifferentThanCustomerCity", AddressOf _ShowSearchShipCitiesDifferentThanCustomerCity_Stub, AddressOf _ShowSearchShipCitiesDifferentThanCustomerCity_CreateExecutableObject)

            Private Shared Sub _ShowSearchShipCitiesDifferentThanCustomerCity_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchShipCitiesDifferentThanCustomerCityCommand, sf)
            End Sub

            Private Shared Function _ShowSearchShipCitiesDifferentThanCustomerCity_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowSearchShipCitiesDifferentThanCustomerCity.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowSearchDiscountedOrderDetails As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowSearchDiscountedOrderDetails", AddressOf _ShowSearchDiscountedOrderDetails_Stub, AddressOf _ShowSearchDiscountedOrderDetails_CreateExecutableObject)

            Private Shared Sub _ShowSearchDiscountedOrderDetails_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchDiscountedOrderDetailsCommand, sf)
            End Sub

            Private Shared Function _ShowSearchDiscountedOrderDetails_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowSearchDiscountedOrderDetails.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowEditableOrdersByCustomerIdQueryGrid As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowEditableOrdersByCustomerIdQueryGrid", AddressOf _ShowEditableOrdersByCustomerIdQueryGrid_Stub, AddressOf _ShowEditableOrdersByCustomerIdQueryGrid_CreateExecutableObject)

            Private Shared Sub _ShowEditableOrdersByCustomerIdQueryGrid_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowEditableOrdersByCustomerIdQueryGridCommand, sf)
            End Sub

            Private Shared Function _ShowEditableOrdersByCustomerIdQueryGrid_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowEditableOrdersByCustomerIdQueryGrid.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowSearchMostActiveCustomers As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowSearchMostActiveCustomers", AddressOf _ShowSearchMostActiveCustomers_Stub, AddressOf _ShowSearchMostActiveCustomers_CreateExecutableObject)

            Private Shared Sub _ShowSearchMostActiveCustomers_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchMostActiveCustomersCommand, sf)
            End Sub

            Private Shared Function _ShowSearchMostActiveCustomers_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowSearchMostActiveCustomers.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowSearchOrdersByCustomerCountry As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowSearchOrdersByCustomerCountry", AddressOf _ShowSearchOrdersByCustomerCountry_Stub, AddressOf _ShowSearchOrdersByCustomerCountry_CreateExecutableObject)

            Private Shared Sub _ShowSearchOrdersByCustomerCountry_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchOrdersByCustomerCountryCommand, sf)
            End Sub

            Private Shared Function _ShowSearchOrdersByCustomerCountry_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowSearchOrdersByCustomerCountry.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowSearchSortedCustomersQuery As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowSearchSortedCustomersQuery", AddressOf _ShowSearchSortedCustomersQuery_Stub, AddressOf _ShowSearchSortedCustomersQuery_CreateExecutableObject)

            Private Shared Sub _ShowSearchSortedCustomersQuery_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchSortedCustomersQueryCommand, sf)
            End Sub

            Private Shared Function _ShowSearchSortedCustomersQuery_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowSearchSortedCustomersQuery.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowCreateNewEmployee As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowCreateNewEmployee", AddressOf _ShowCreateNewEmployee_Stub, AddressOf _ShowCreateNewEmployee_CreateExecutableObject)

            Private Shared Sub _ShowCreateNewEmployee_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewEmployeeCommand, sf)
            End Sub

            Private Shared Function _ShowCreateNewEmployee_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowCreateNewEmployee.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowCreateNewShipper As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowCreateNewShipper", AddressOf _ShowCreateNewShipper_Stub, AddressOf _ShowCreateNewShipper_CreateExecutableObject)

            Private Shared Sub _ShowCreateNewShipper_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewShipperCommand, sf)
            End Sub

            Private Shared Function _ShowCreateNewShipper_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowCreateNewShipper.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowSearchShippers As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowSearchShippers", AddressOf _ShowSearchShippers_Stub, AddressOf _ShowSearchShippers_CreateExecutableObject)

            Private Shared Sub _ShowSearchShippers_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchShippersCommand, sf)
            End Sub

            Private Shared Function _ShowSearchShippers_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowSearchShippers.CreateInvocation()
            End Function

            Public Shared ReadOnly ShowEmployeesListDetail As New ApplicationCommand(Of Application, DetailsClass).Entry("ShowEmployeesListDetail", AddressOf _ShowEmployeesListDetail_Stub, AddressOf _ShowEmployeesListDetail_CreateExecutableObject)

            Private Shared Sub _ShowEmployeesListDetail_Stub(c As DetailsCallback(Of DetailsClass, ApplicationCommand(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowEmployeesListDetailCommand, sf)
            End Sub

            Private Shared Function _ShowEmployeesListDetail_CreateExecutableObject(d As DetailsClass) As Microsoft.LightSwitch.IExecutable
                Return d.Methods.ShowEmployeesListDetail.CreateInvocation()
            End Function

        End Class

        <System.Diagnostics.DebuggerNonUserCodeAttribute()>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)>
        <GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Friend NotInheritable Class MethodSetProperties

            Public Shared ReadOnly ShowEditableProductsGrid As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowEditableProductsGrid", AddressOf _ShowEditableProductsGrid_Stub, AddressOf _ShowEditableProductsGrid_CanInvoke, AddressOf _ShowEditableProductsGrid_InvokeMethod)

            Private Shared Sub _ShowEditableProductsGrid_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowEditableProductsGridMethod, sf)
            End Sub

            Private Shared Function _ShowEditableProductsGrid_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.EditableProductsGrid_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowEditableProductsGrid_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:EditableProductsGrid", Function() EditableProductsGrid.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowCreateNewCustomer As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowCreateNewCustomer", AddressOf _ShowCreateNewCustomer_Stub, AddressOf _ShowCreateNewCustomer_CanInvoke, AddressOf _ShowCreateNewCustomer_InvokeMethod)

            Private Shared Sub _ShowCreateNewCustomer_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewCustomerMethod, sf)
            End Sub

            Private Shared Function _ShowCreateNewCustomer_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.CreateNewCustomer_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowCreateNewCustomer_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:CreateNewCustomer", Function() CreateNewCustomer.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowCreateNewOrderHeader As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowCreateNewOrderHeader", AddressOf _ShowCreateNewOrderHeader_Stub, AddressOf _ShowCreateNewOrderHeader_CanInvoke, AddressOf _ShowCreateNewOrderHeader_InvokeMethod)

            Private Shared Sub _ShowCreateNewOrderHeader_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewOrderHeaderMethod, sf)
            End Sub

            Private Shared Function _ShowCreateNewOrderHeader_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.CreateNewOrderHeader_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowCreateNewOrderHeader_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:CreateNewOrderHeader", Function() CreateNewOrderHeader.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowCreateNewInvoice As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowCreateNewInvoice", AddressOf _ShowCreateNewInvoice_Stub, AddressOf _ShowCreateNewInvoice_CanInvoke, AddressOf _ShowCreateNewInvoice_InvokeMethod)

            Private Shared Sub _ShowCreateNewInvoice_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewInvoiceMethod, sf)
            End Sub

            Private Shared Function _ShowCreateNewInvoice_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.CreateNewInvoice_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowCreateNewInvoice_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:CreateNewInvoice", Function() CreateNewInvoice.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowCreateNewProduct As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowCreateNewProduct", AddressOf _ShowCreateNewProduct_Stub, AddressOf _ShowCreateNewProduct_CanInvoke, AddressOf _ShowCreateNewProduct_InvokeMethod)

            Private Shared Sub _ShowCreateNewProduct_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewProductMethod, sf)
            End Sub

            Private Shared Function _ShowCreateNewProduct_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.CreateNewProduct_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowCreateNewProduct_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:CreateNewProduct", Function() CreateNewProduct.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowInvoicesListDetail As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowInvoicesListDetail", AddressOf _ShowInvoicesListDetail_Stub, AddressOf _ShowInvoicesListDetail_CanInvoke, AddressOf _ShowInvoicesListDetail_InvokeMethod)

            Private Shared Sub _ShowInvoicesListDetail_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowInvoicesListDetailMethod, sf)
            End Sub

            Private Shared Function _ShowInvoicesListDetail_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.InvoicesListDetail_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowInvoicesListDetail_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:InvoicesListDetail", Function() InvoicesListDetail.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowSearchCustomers As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowSearchCustomers", AddressOf _ShowSearchCustomers_Stub, AddressOf _ShowSearchCustomers_CanInvoke, AddressOf _ShowSearchCustomers_InvokeMethod)

            Private Shared Sub _ShowSearchCustomers_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchCustomersMethod, sf)
            End Sub

            Private Shared Function _ShowSearchCustomers_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.SearchCustomers_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowSearchCustomers_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:SearchCustomers", Function() SearchCustomers.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowSearchInvoices As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowSearchInvoices", AddressOf _ShowSearchInvoices_Stub, AddressOf _ShowSearchInvoices_CanInvoke, AddressOf _ShowSearchInvoices_InvokeMethod)

            Private Shared Sub _ShowSearchInvoices_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchInvoicesMethod, sf)
            End Sub

            Private Shared Function _ShowSearchInvoices_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.SearchInvoices_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowSearchInvoices_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:SearchInvoices", Function() SearchInvoices.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowSearchProducts As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowSearchProducts", AddressOf _ShowSearchProducts_Stub, AddressOf _ShowSearchProducts_CanInvoke, AddressOf _ShowSearchProducts_InvokeMethod)

            Private Shared Sub _ShowSearchProducts_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchProductsMethod, sf)
            End Sub

            Private Shared Function _ShowSearchProducts_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.SearchProducts_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowSearchProducts_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:SearchProducts", Function() SearchProducts.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowCustomersListDetail As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowCustomersListDetail", AddressOf _ShowCustomersListDetail_Stub, AddressOf _ShowCustomersListDetail_CanInvoke, AddressOf _ShowCustomersListDetail_InvokeMethod)

            Private Shared Sub _ShowCustomersListDetail_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCustomersListDetailMethod, sf)
            End Sub

            Private Shared Function _ShowCustomersListDetail_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.CustomersListDetail_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowCustomersListDetail_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:CustomersListDetail", Function() CustomersListDetail.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowOrderHeadersListDetail As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowOrderHeadersListDetail", AddressOf _ShowOrderHeadersListDetail_Stub, AddressOf _ShowOrderHeadersListDetail_CanInvoke, AddressOf _ShowOrderHeadersListDetail_InvokeMethod)

            Private Shared Sub _ShowOrderHeadersListDetail_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowOrderHeadersListDetailMethod, sf)
            End Sub

            Private Shared Function _ShowOrderHeadersListDetail_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.OrderHeadersListDetail_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowOrderHeadersListDetail_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:OrderHeadersListDetail", Function() OrderHeadersListDetail.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowCustomerOrdersListDetail As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowCustomerOrdersListDetail", AddressOf _ShowCustomerOrdersListDetail_Stub, AddressOf _ShowCustomerOrdersListDetail_CanInvoke, AddressOf _ShowCustomerOrdersListDetail_InvokeMethod)

            Private Shared Sub _ShowCustomerOrdersListDetail_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCustomerOrdersListDetailMethod, sf)
            End Sub

            Private Shared Function _ShowCustomerOrdersListDetail_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.CustomerOrdersListDetail_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowCustomerOrdersListDetail_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:CustomerOrdersListDetail", Function() CustomerOrdersListDetail.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowCustomerDetail As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowCustomerDetail", AddressOf _ShowCustomerDetail_Stub, AddressOf _ShowCustomerDetail_CanInvoke, AddressOf _ShowCustomerDetail_InvokeMethod)

            Private Shared Sub _ShowCustomerDetail_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCustomerDetailMethod, sf)
            End Sub

            Private Shared Function _ShowCustomerDetail_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Return If((True), Nothing, ex)
            End Function

            Private Shared Sub _ShowCustomerDetail_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:CustomerDetail", Function() CustomerDetail.CreateInstance(CInt((args)(0))), args)
                End If
            End Sub

            Public Shared ReadOnly ShowSearchOrdersFromTheUSA As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowSearchOrdersFromTheUSA", AddressOf _ShowSearchOrdersFromTheUSA_Stub, AddressOf _ShowSearchOrdersFromTheUSA_CanInvoke, AddressOf _ShowSearchOrdersFromTheUSA_InvokeMethod)

            Private Shared Sub _ShowSearchOrdersFromTheUSA_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchOrdersFromTheUSAMethod, sf)
            End Sub

            Private Shared Function _ShowSearchOrdersFromTheUSA_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.SearchOrdersFromTheUSA_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowSearchOrdersFromTheUSA_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:SearchOrdersFromTheUSA", Function() SearchOrdersFromTheUSA.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowSearchShipCitiesDifferentThanCustomerCity As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowSearchShipCitiesDifferentThanCustomerCity", AddressOf _ShowSearchShipCitiesDifferentThanCustomerCity_Stub, AddressOf _ShowSearchShipCitiesDifferentThanCustomerCity_CanInvoke, AddressOf _ShowSearchShipCitiesDifferentThanCustomerCity_InvokeMethod)

            Private Shared Sub _ShowSearchShipCitiesDifferentThanCustomerCity_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchShipCitiesDifferentThanCustomerCityMethod, sf)
            End Sub

            Private Shared Function _ShowSearchShipCitiesDifferentThanCustomerCity_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.SearchShipCitiesDifferentThanCustomerCity_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowSearchShipCitiesDifferentThanCustomerCity_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:SearchShipCitiesDifferentThanCustomerCity", Function() SearchShipCitiesDifferentThanCustomerCity.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowSearchDiscountedOrderDetails As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowSearchDiscountedOrderDetails", AddressOf _ShowSearchDiscountedOrderDetails_Stub, AddressOf _ShowSearchDiscountedOrderDetails_CanInvoke, AddressOf _ShowSearchDiscountedOrderDetails_InvokeMethod)

            Private Shared Sub _ShowSearchDiscountedOrderDetails_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchDiscountedOrderDetailsMethod, sf)
            End Sub

            Private Shared Function _ShowSearchDiscountedOrderDetails_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.SearchDiscountedOrderDetails_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowSearchDiscountedOrderDetails_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:SearchDiscountedOrderDetails", Function() SearchDiscountedOrderDetails.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowEditableOrdersByCustomerIdQueryGrid As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowEditableOrdersByCustomerIdQueryGrid", AddressOf _ShowEditableOrdersByCustomerIdQueryGrid_Stub, AddressOf _ShowEditableOrdersByCustomerIdQueryGrid_CanInvoke, AddressOf _ShowEditableOrdersByCustomerIdQueryGrid_InvokeMethod)

            Private Shared Sub _ShowEditableOrdersByCustomerIdQueryGrid_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowEditableOrdersByCustomerIdQueryGridMethod, sf)
            End Sub

            Private Shared Function _ShowEditableOrdersByCustomerIdQueryGrid_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.EditableOrdersByCustomerIdQueryGrid_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowEditableOrdersByCustomerIdQueryGrid_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:EditableOrdersByCustomerIdQueryGrid", Function() EditableOrdersByCustomerIdQueryGrid.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowSearchMostActiveCustomers As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowSearchMostActiveCustomers", AddressOf _ShowSearchMostActiveCustomers_Stub, AddressOf _ShowSearchMostActiveCustomers_CanInvoke, AddressOf _ShowSearchMostActiveCustomers_InvokeMethod)

            Private Shared Sub _ShowSearchMostActiveCustomers_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchMostActiveCustomersMethod, sf)
            End Sub

            Private Shared Function _ShowSearchMostActiveCustomers_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.SearchMostActiveCustomers_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowSearchMostActiveCustomers_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:SearchMostActiveCustomers", Function() SearchMostActiveCustomers.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowSearchOrdersByCustomerCountry As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowSearchOrdersByCustomerCountry", AddressOf _ShowSearchOrdersByCustomerCountry_Stub, AddressOf _ShowSearchOrdersByCustomerCountry_CanInvoke, AddressOf _ShowSearchOrdersByCustomerCountry_InvokeMethod)

            Private Shared Sub _ShowSearchOrdersByCustomerCountry_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchOrdersByCustomerCountryMethod, sf)
            End Sub

            Private Shared Function _ShowSearchOrdersByCustomerCountry_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.SearchOrdersByCustomerCountry_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowSearchOrdersByCustomerCountry_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:SearchOrdersByCustomerCountry", Function() SearchOrdersByCustomerCountry.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowSearchSortedCustomersQuery As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowSearchSortedCustomersQuery", AddressOf _ShowSearchSortedCustomersQuery_Stub, AddressOf _ShowSearchSortedCustomersQuery_CanInvoke, AddressOf _ShowSearchSortedCustomersQuery_InvokeMethod)

            Private Shared Sub _ShowSearchSortedCustomersQuery_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchSortedCustomersQueryMethod, sf)
            End Sub

            Private Shared Function _ShowSearchSortedCustomersQuery_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.SearchSortedCustomersQuery_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowSearchSortedCustomersQuery_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:SearchSortedCustomersQuery", Function() SearchSortedCustomersQuery.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowCreateNewEmployee As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowCreateNewEmployee", AddressOf _ShowCreateNewEmployee_Stub, AddressOf _ShowCreateNewEmployee_CanInvoke, AddressOf _ShowCreateNewEmployee_InvokeMethod)

            Private Shared Sub _ShowCreateNewEmployee_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewEmployeeMethod, sf)
            End Sub

            Private Shared Function _ShowCreateNewEmployee_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.CreateNewEmployee_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowCreateNewEmployee_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:CreateNewEmployee", Function() CreateNewEmployee.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowCreateNewShipper As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowCreateNewShipper", AddressOf _ShowCreateNewShipper_Stub, AddressOf _ShowCreateNewShipper_CanInvoke, AddressOf _ShowCreateNewShipper_InvokeMethod)

            Private Shared Sub _ShowCreateNewShipper_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowCreateNewShipperMethod, sf)
            End Sub

            Private Shared Function _ShowCreateNewShipper_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Return If((True), Nothing, ex)
            End Function

            Private Shared Sub _ShowCreateNewShipper_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:CreateNewShipper", Function() CreateNewShipper.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowSearchShippers As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowSearchShippers", AddressOf _ShowSearchShippers_Stub, AddressOf _ShowSearchShippers_CanInvoke, AddressOf _ShowSearchShippers_InvokeMethod)

            Private Shared Sub _ShowSearchShippers_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowSearchShippersMethod, sf)
            End Sub

            Private Shared Function _ShowSearchShippers_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Return If((True), Nothing, ex)
            End Function

            Private Shared Sub _ShowSearchShippers_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:SearchShippers", Function() SearchShippers.CreateInstance, args)
                End If
            End Sub

            Public Shared ReadOnly ShowEmployeesListDetail As New ApplicationMethod(Of Application, DetailsClass).Entry("ShowEmployeesListDetail", AddressOf _ShowEmployeesListDetail_Stub, AddressOf _ShowEmployeesListDetail_CanInvoke, AddressOf _ShowEmployeesListDetail_InvokeMethod)

            Private Shared Sub _ShowEmployeesListDetail_Stub(c As DetailsCallback(Of DetailsClass, ApplicationMethod(Of Application, DetailsClass).Data), d As DetailsClass, sf As Object)
                c(d, d._ShowEmployeesListDetailMethod, sf)
            End Sub

            Private Shared Function _ShowEmployeesListDetail_CanInvoke(d As DetailsClass, args As ReadOnlyCollection(Of Object), ex As Exception) As Exception
                Dim result As Boolean = True
                CType(d, Microsoft.LightSwitch.Details.Framework.Base.ApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).Application.EmployeesListDetail_CanRun(result)
                Return If(result, Nothing, ex)
            End Function

            Private Shared Sub _ShowEmployeesListDetail_InvokeMethod(d As DetailsClass, args As ReadOnlyCollection(Of Object))
                Dim canceled As Boolean = False
                If Not canceled Then
                    DirectCast(d, Microsoft.LightSwitch.Details.Framework.Client.ClientApplicationDetails(Of LightSwitchApplication.Application, LightSwitchApplication.Application.DetailsClass)).ShowScreen("LightSwitchApplication:EmployeesListDetail", Function() EmployeesListDetail.CreateInstance, args)
                End If
            End Sub

        End Class

    End Class

End Class

#End Region
