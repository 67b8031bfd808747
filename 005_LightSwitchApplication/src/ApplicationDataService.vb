''' <summary>
''' Server-side hooks for the application's data: a duplicate-name check when products are saved,
''' two query preprocessors that filter, sort and cap their results, and permission checks for each
''' entity set and several named queries. Every permission hook writes its ByRef result from a
''' single HasPermission call on the current user, or two for the orders-by-customer query. The
''' preprocessors do not return a value; they replace the ByRef query with a narrower one.
''' </summary>
Public Class ApplicationDataService

#Region "Application-level Default Screen Query Interception Method Stubs"

    ''' <summary>
    ''' Names are compared after ToLower on both sides, and the entity's own row is skipped by Id.
    ''' For example, saving "Widget" while another product with a different Id is named "widget"
    ''' yields one match.
    ''' </summary>
    Private Sub Products_Validate(entity As Product, results As Microsoft.LightSwitch.EntitySetValidationResultsBuilder)
        ' This sample checks for duplicates in each Product that is saved.
        Dim dupes = From prod In Products
                    Where prod.Id <> entity.Id AndAlso prod.ProductName.ToLower() = entity.ProductName.ToLower()
                    Select prod
        ' A single error is added however many other products share the name.
        If dupes.Count > 0 Then
            ' The error is attached to the whole entity, not to the ProductName property, and the
            ' message repeats the name as the user typed it.
            results.AddEntityError(entity.ProductName & " is a duplicate product name")
        End If
    End Sub

    ''' <summary>
    ''' The body is empty, so saving an order detail adds no validation errors here.
    ''' </summary>
    Private Sub OrderDetails_Validate(entity As OrderDetail, results As Microsoft.LightSwitch.EntitySetValidationResultsBuilder)
    End Sub

#End Region

    ''' <summary>
    ''' Only orders of the given customer are kept, and only those with at least one detail whose
    ''' product has Category 3. They are sorted by ShippedDate, earliest first.
    ''' </summary>
    Private Sub OrdersByCustomerIdQuery_PreprocessQuery(CustomerId As System.Nullable(Of Integer), ByRef query As System.Linq.IQueryable(Of OrderHeader))
        ' Use the passed customerId to return only Customer and its related OrderHeader

        query = (From ord In query
                 Where ord.Customer.Id = CustomerId AndAlso ord.OrderDetails.Any(Function(det) det.Product.Category = 3)
                 Order By ord.ShippedDate)
        ' Take is applied after the sort, so of 50 matching orders only the 20 earliest shipped
        ' are returned.
        query = (From ord In query
                 Take 20)
    End Sub

    ''' <summary>
    ''' A customer is kept only if it has at least one invoice and at least one order. The score is
    ''' the sum of UnitPrice over every detail of every order; quantity is not used. For example,
    ''' details of 10 and 5 on one order and 20 on another score 35. The five highest scores are
    ''' returned.
    ''' </summary>
    Private Sub MostActiveCustomers_PreprocessQuery(ByRef query As System.Linq.IQueryable(Of Customer))

        ' Get the top five customers that have invoices,
        ' ordered by the total unit price of their order details.
        query = (From cust In query
                 Where cust.Invoices.Count > 0 AndAlso cust.OrderHeader.Any()
                 Order By cust.OrderHeader.Sum(Function(ord) ord.OrderDetails.Sum(Function(det) det.UnitPrice)) Descending
                 Select cust).Take(5)
    End Sub

#Region "SecuredQueryMethods"
    ''' <summary>
    ''' Each Can hook below follows the same pattern: a false result from HasPermission denies that
    ''' operation for the current user.
    ''' </summary>
    Private Sub Customers_CanDelete(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Delete_Customers")
    End Sub

    Private Sub Customers_CanInsert(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Add_Customers")
    End Sub

    Private Sub Customers_CanRead(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

    Private Sub Customers_CanUpdate(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Edit_Customers")
    End Sub

    Private Sub OrderHeaders_CanDelete(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Delete_Orders")
    End Sub

    Private Sub OrderHeaders_CanInsert(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Add_Orders")
    End Sub

    Private Sub OrderHeaders_CanRead(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_View_Orders")
    End Sub

    Private Sub OrderHeaders_CanUpdate(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Edit_Orders")
    End Sub

    Private Sub OrderDetails_CanDelete(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Delete_OrderDetails")
    End Sub

    Private Sub OrderDetails_CanInsert(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Add_OrderDetails")
    End Sub

    Private Sub OrderDetails_CanRead(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_View_OrderDetails")
    End Sub

    Private Sub OrderDetails_CanUpdate(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Edit_OrderDetails")
    End Sub

    Private Sub Products_CanDelete(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Delete_Products")
    End Sub

    Private Sub Products_CanInsert(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Add_Products")
    End Sub

    Private Sub Products_CanRead(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_View_Products")
    End Sub

    Private Sub Products_CanUpdate(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Edit_Products")
    End Sub

    Private Sub Invoices_CanDelete(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Delete_Invoices")
    End Sub

    Private Sub Invoices_CanInsert(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Add_Invoices")
    End Sub

    Private Sub Invoices_CanRead(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_View_Invoices")
    End Sub

    Private Sub Invoices_CanUpdate(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_Edit_Invoices")
    End Sub

    ''' <summary>
    ''' This query reuses the permission for viewing order details and has no permission of its own.
    ''' </summary>
    Private Sub DiscountedOrderDetails_CanExecute(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_View_OrderDetails")
    End Sub

    Private Sub MostActiveCustomers_CanExecute(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

    Private Sub SortedCustomersQuery_CanExecute(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

    ''' <summary>
    ''' Both permissions are needed because the query returns orders filtered through their
    ''' customer; with AndAlso, the second check runs only if the first passes.
    ''' </summary>
    Private Sub OrdersByCustomerIdQuery_CanExecute(ByRef result As Boolean)
        result = (Me.Application.User.HasPermission("LightSwitchApplication:Can_View_Orders") AndAlso Me.Application.User.HasPermission("LightSwitchApplication:Can_View_Customers"))
    End Sub

    Private Sub OrdersFromTheUnitedStatesQuery_CanExecute(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_View_Orders")
    End Sub

    Private Sub ShipCitiesDifferentThanCustomerCity_CanExecute(ByRef result As Boolean)
        result = Me.Application.User.HasPermission("LightSwitchApplication:Can_View_Customers")
    End Sub

#End Region

    ''' <summary>
    ''' The body is empty, so a save does no extra work here.
    ''' </summary>
    Private Sub SaveChanges_Executing()
        ' This function gets called when you save from anywhere in the application.
        ' Add your code below to handle this save event.
    End Sub

End Class
