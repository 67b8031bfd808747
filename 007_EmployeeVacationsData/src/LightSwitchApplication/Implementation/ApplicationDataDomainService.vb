Imports System.ServiceModel.DomainServices.EntityFramework

Namespace LightSwitchApplication.Implementation

    ''' <summary>
    ''' Exposes the public methods below to RIA Services clients. The Insert, Update and Delete
    ''' methods only stage changes on the shared ObjectContext. The base DomainService saves all
    ''' staged changes together when the change set is submitted, so none of these methods saves on
    ''' its own.
    ''' </summary>
    <Global.System.ServiceModel.DomainServices.Hosting.EnableClientAccess()>
    <Global.System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Public Class ApplicationDataDomainService
        Inherits Microsoft.LightSwitch.ServerGenerated.Implementation.DomainService(Of Global.ApplicationData.Implementation.ApplicationDataObjectContext)

        ''' <summary>
        ''' The class constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Inserts a new Customer entity into the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to save this entity to the data store.
        ''' </summary>
        ''' <param name="entity">
        ''' The Customer entity to insert.
        ''' </param>
        Public Sub InsertCustomer(ByVal entity As Global.ApplicationData.Implementation.Customer)
            ' An entity the context already tracks, for example as Unchanged or Modified, is
            ' switched to Added in place. AddObject is used only for a detached entity, so the
            ' same instance is never added to the context twice.
            If (entity.EntityState <> EntityState.Detached) Then
                Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
            Else
                Me.ObjectContext.Customers.AddObject(entity)
            End If
        End Sub
        ''' <summary>
        ''' Updates an existing Customer entity in the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to save these changes to the data store.
        ''' </summary>
        ''' <param name="currentEntity">
        ''' The Customer entity to update.
        ''' </param>
        Public Sub UpdateCustomer(ByVal currentEntity As Global.ApplicationData.Implementation.Customer)
            ' GetOriginal supplies the values the client last read, and AttachAsModified compares
            ' them with currentEntity to decide which properties count as changed. The current
            ' entity goes first and the original second; swapping them would record the edit
            ' backwards.
            Me.ObjectContext.Customers.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
        End Sub
        ''' <summary>
        ''' Deletes a Customer entity from the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to delete this entity from the data store.
        ''' </summary>
        ''' <param name="entity">
        ''' The Customer entity to delete.
        ''' </param>
        Public Sub DeleteCustomer(ByVal entity As Global.ApplicationData.Implementation.Customer)
            ' Entity Framework can only delete an entity it tracks. A detached entity sent by the
            ' client is therefore attached first, as unchanged, and then marked for deletion.
            ' Calling DeleteEntity before the attach would fail for such an entity.
            If (entity.EntityState = EntityState.Detached) Then
                Me.ObjectContext.Customers.Attach(entity)
            End If
            Me.DeleteEntity(entity)
        End Sub

        ''' <summary>
        ''' Inserts a new Invoice entity into the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to save this entity to the data store.
        ''' </summary>
        ''' <param name="entity">
        ''' The Invoice entity to insert.
        ''' </param>
        Public Sub InsertInvoice(ByVal entity As Global.ApplicationData.Implementation.Invoice)
            ' Follows the same rule as InsertCustomer: a tracked invoice is moved to Added, and
            ' only a detached one goes through AddObject.
            If (entity.EntityState <> EntityState.Detached) Then
                Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
            Else
                Me.ObjectContext.Invoices.AddObject(entity)
            End If
        End Sub
        ''' <summary>
        ''' Updates an existing Invoice entity in the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to save these changes to the data store.
        ''' </summary>
        ''' <param name="currentEntity">
        ''' The Invoice entity to update.
        ''' </param>
        Public Sub UpdateInvoice(ByVal currentEntity As Global.ApplicationData.Implementation.Invoice)
            ' Follows the same order as UpdateCustomer: current entity first, then the original
            ' values from the change set.
            Me.ObjectContext.Invoices.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
        End Sub
        ''' <summary>
        ''' Deletes a Invoice entity from the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to delete this entity from the data store.
        ''' </summary>
        ''' <param name="entity">
        ''' The Invoice entity to delete.
        ''' </param>
        Public Sub DeleteInvoice(ByVal entity As Global.ApplicationData.Implementation.Invoice)
            ' Attaches before deleting, as in DeleteCustomer.
            If (entity.EntityState = EntityState.Detached) Then
                Me.ObjectContext.Invoices.Attach(entity)
            End If
            Me.DeleteEntity(entity)
        End Sub

        ''' <summary>
        ''' Inserts a new OrderDetail entity into the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to save this entity to the data store.
        ''' </summary>
        ''' <param name="entity">
        ''' The OrderDetail entity to insert.
        ''' </param>
        Public Sub InsertOrderDetail(ByVal entity As Global.ApplicationData.Implementation.OrderDetail)
            ' Follows the same rule as InsertCustomer for order lines.
            If (entity.EntityState <> EntityState.Detached) Then
                Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
            Else
                Me.ObjectContext.OrderDetails.AddObject(entity)
            End If
        End Sub
        ''' <summary>
        ''' Updates an existing OrderDetail entity in the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to save these changes to the data store.
        ''' </summary>
        ''' <param name="currentEntity">
        ''' The OrderDetail entity to update.
        ''' </param>
        Public Sub UpdateOrderDetail(ByVal currentEntity As Global.ApplicationData.Implementation.OrderDetail)
            ' Follows the same argument order as UpdateCustomer.
            Me.ObjectContext.OrderDetails.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
        End Sub
        ''' <summary>
        ''' Deletes a OrderDetail entity from the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to delete this entity from the data store.
        ''' </summary>
        ''' <param name="entity">
        ''' The OrderDetail entity to delete.
        ''' </param>
        Public Sub DeleteOrderDetail(ByVal entity As Global.ApplicationData.Implementation.OrderDetail)
            ' Attaches before deleting, as in DeleteCustomer.
            If (entity.EntityState = EntityState.Detached) Then
                Me.ObjectContext.OrderDetails.Attach(entity)
            End If
            Me.DeleteEntity(entity)
        End Sub

        ''' <summary>
        ''' Inserts a new OrderHeader entity into the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to save this entity to the data store.
        ''' </summary>
        ''' <param name="entity">
        ''' The OrderHeader entity to insert.
        ''' </param>
        Public Sub InsertOrderHeader(ByVal entity As Global.ApplicationData.Implementation.OrderHeader)
            ' Follows the same rule as InsertCustomer for order headers.
            If (entity.EntityState <> EntityState.Detached) Then
                Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
            Else
                Me.ObjectContext.OrderHeaders.AddObject(entity)
            End If
        End Sub
        ''' <summary>
        ''' Updates an existing OrderHeader entity in the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to save these changes to the data store.
        ''' </summary>
        ''' <param name="currentEntity">
        ''' The OrderHeader entity to update.
        ''' </param>
        Public Sub UpdateOrderHeader(ByVal currentEntity As Global.ApplicationData.Implementation.OrderHeader)
            ' Follows the same argument order as UpdateCustomer.
            Me.ObjectContext.OrderHeaders.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
        End Sub
        ''' <summary>
        ''' Deletes a OrderHeader entity from the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to delete this entity from the data store.
        ''' </summary>
        ''' <param name="entity">
        ''' The OrderHeader entity to delete.
        ''' </param>
        Public Sub DeleteOrderHeader(ByVal entity As Global.ApplicationData.Implementation.OrderHeader)
            ' Attaches before deleting, as in DeleteCustomer.
            If (entity.EntityState = EntityState.Detached) Then
                Me.ObjectContext.OrderHeaders.Attach(entity)
            End If
            Me.DeleteEntity(entity)
        End Sub

        ''' <summary>
        ''' Inserts a new Product entity into the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to save this entity to the data store.
        ''' </summary>
        ''' <param name="entity">
        ''' The Product entity to insert.
        ''' </param>
        Public Sub InsertProduct(ByVal entity As Global.ApplicationData.Implementation.Product)
            ' Follows the same rule as InsertCustomer for products.
            If (entity.EntityState <> EntityState.Detached) Then
                Me.ObjectContext.ObjectStateManager.ChangeObjectState(entity, EntityState.Added)
            Else
                Me.ObjectContext.Products.AddObject(entity)
            End If
        End Sub
        ''' <summary>
        ''' Updates an existing Product entity in the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to save these changes to the data store.
        ''' </summary>
        ''' <param name="currentEntity">
        ''' The Product entity to update.
        ''' </param>
        Public Sub UpdateProduct(ByVal currentEntity As Global.ApplicationData.Implementation.Product)
            ' Follows the same argument order as UpdateCustomer.
            Me.ObjectContext.Products.AttachAsModified(currentEntity, Me.ChangeSet.GetOriginal(currentEntity))
        End Sub
        ''' <summary>
        ''' Deletes a Product entity from the 'ApplicationDataObjectContext' ObjectContext.
        ''' No further action is required to delete this entity from the data store.
        ''' </summary>
        ''' <param name="entity">
        ''' The Product entity to delete.
        ''' </param>
        Public Sub DeleteProduct(ByVal entity As Global.ApplicationData.Implementation.Product)
            ' Attaches before deleting, as in DeleteCustomer.
            If (entity.EntityState = EntityState.Detached) Then
                Me.ObjectContext.Products.Attach(entity)
            End If
            Me.DeleteEntity(entity)
        End Sub

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function Customers_Single(
                    frameworkOperators As String,
                    Id As System.Nullable(Of Global.System.Int32)
                ) As IQueryable(Of Global.ApplicationData.Implementation.Customer)

            ' The string must equal the query name the base class looks up. Renaming this method
            ' without changing the string, or the reverse, breaks the lookup. frameworkOperators
            ' carries the caller's filter and sort operators. Id is passed on unchanged, so a null
            ' Id reaches the query as null.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Customer)("Customers_Single", frameworkOperators, Id)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function Customers_SingleOrDefault(
                    frameworkOperators As String,
                    Id As System.Nullable(Of Global.System.Int32)
                ) As IQueryable(Of Global.ApplicationData.Implementation.Customer)

            ' Differs from Customers_Single only in the query name passed. Both return an
            ' IQueryable, so this method does not decide whether no match or several matches is an
            ' error.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Customer)("Customers_SingleOrDefault", frameworkOperators, Id)
        End Function

        ''' <summary>
        ''' Returns a query sorted and with additional predicate expressions preconditioned according to parameters sort,filter.
        ''' </summary>
        Public Function Customers_All(
                    frameworkOperators As String
                ) As IQueryable(Of Global.ApplicationData.Implementation.Customer)

            ' Takes no key argument, so every customer is returned, limited only by
            ' frameworkOperators.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Customer)("Customers_All", frameworkOperators)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function Invoices_Single(
                    frameworkOperators As String,
                    Id As System.Nullable(Of Global.System.Int32)
                ) As IQueryable(Of Global.ApplicationData.Implementation.Invoice)

            ' Like Customers_Single, the name string and the Id are forwarded as they are.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Invoice)("Invoices_Single", frameworkOperators, Id)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function Invoices_SingleOrDefault(
                    frameworkOperators As String,
                    Id As System.Nullable(Of Global.System.Int32)
                ) As IQueryable(Of Global.ApplicationData.Implementation.Invoice)

            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Invoice)("Invoices_SingleOrDefault", frameworkOperators, Id)
        End Function

        ''' <summary>
        ''' Returns a query sorted and with additional predicate expressions preconditioned according to parameters sort,filter.
        ''' </summary>
        Public Function Invoices_All(
                    frameworkOperators As String
                ) As IQueryable(Of Global.ApplicationData.Implementation.Invoice)

            ' Returns all invoices, limited only by frameworkOperators.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Invoice)("Invoices_All", frameworkOperators)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function OrderDetails_Single(
                    frameworkOperators As String,
                    Id As System.Nullable(Of Global.System.Int32)
                ) As IQueryable(Of Global.ApplicationData.Implementation.OrderDetail)

            ' Like Customers_Single, the name string and the Id are forwarded as they are.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderDetail)("OrderDetails_Single", frameworkOperators, Id)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function OrderDetails_SingleOrDefault(
                    frameworkOperators As String,
                    Id As System.Nullable(Of Global.System.Int32)
                ) As IQueryable(Of Global.ApplicationData.Implementation.OrderDetail)

            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderDetail)("OrderDetails_SingleOrDefault", frameworkOperators, Id)
        End Function

        ''' <summary>
        ''' Returns a query sorted and with additional predicate expressions preconditioned according to parameters sort,filter.
        ''' </summary>
        Public Function OrderDetails_All(
                    frameworkOperators As String
                ) As IQueryable(Of Global.ApplicationData.Implementation.OrderDetail)

            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderDetail)("OrderDetails_All", frameworkOperators)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function OrderHeaders_Single(
                    frameworkOperators As String,
                    Id As System.Nullable(Of Global.System.Int32)
                ) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)

            ' Like Customers_Single, the name string and the Id are forwarded as they are.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_Single", frameworkOperators, Id)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function OrderHeaders_SingleOrDefault(
                    frameworkOperators As String,
                    Id As System.Nullable(Of Global.System.Int32)
                ) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)

            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_SingleOrDefault", frameworkOperators, Id)
        End Function

        ''' <summary>
        ''' Returns a query sorted and with additional predicate expressions preconditioned according to parameters sort,filter.
        ''' </summary>
        Public Function OrderHeaders_All(
                    frameworkOperators As String
                ) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)

            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrderHeaders_All", frameworkOperators)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function Products_Single(
                    frameworkOperators As String,
                    Id As System.Nullable(Of Global.System.Int32)
                ) As IQueryable(Of Global.ApplicationData.Implementation.Product)

            ' Like Customers_Single, the name string and the Id are forwarded as they are.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Product)("Products_Single", frameworkOperators, Id)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function Products_SingleOrDefault(
                    frameworkOperators As String,
                    Id As System.Nullable(Of Global.System.Int32)
                ) As IQueryable(Of Global.ApplicationData.Implementation.Product)

            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Product)("Products_SingleOrDefault", frameworkOperators, Id)
        End Function

        ''' <summary>
        ''' Returns a query sorted and with additional predicate expressions preconditioned according to parameters sort,filter.
        ''' </summary>
        Public Function Products_All(
                    frameworkOperators As String
                ) As IQueryable(Of Global.ApplicationData.Implementation.Product)

            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Product)("Products_All", frameworkOperators)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function OrdersFromTheUnitedStatesQuery(
                    frameworkOperators As String
                ) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)

            ' Takes no parameter besides frameworkOperators. The filter that picks these orders is
            ' not in this class; only the name passed here selects it.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrdersFromTheUnitedStatesQuery", frameworkOperators)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function ShipCitiesDifferentThanCustomerCity(
                    frameworkOperators As String
                ) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)

            ' Like OrdersFromTheUnitedStatesQuery, the comparison of cities is not done in this
            ' method.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("ShipCitiesDifferentThanCustomerCity", frameworkOperators)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function DiscountedOrderDetails(
                    frameworkOperators As String
                ) As IQueryable(Of Global.ApplicationData.Implementation.OrderDetail)

            ' Which lines count as discounted is not decided in this class; the name passed here
            ' selects the query.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderDetail)("DiscountedOrderDetails", frameworkOperators)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function OrdersByCustomerIdQuery(
                    frameworkOperators As String,
                    CustomerId As System.Nullable(Of Global.System.Int32)
                ) As IQueryable(Of Global.ApplicationData.Implementation.OrderHeader)

            ' CustomerId is nullable and forwarded without a check. A null value therefore goes to
            ' the query as null, and no exception is raised here.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.OrderHeader)("OrdersByCustomerIdQuery", frameworkOperators, CustomerId)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function MostActiveCustomers(
                    frameworkOperators As String
                ) As IQueryable(Of Global.ApplicationData.Implementation.Customer)

            ' How customers are ranked as most active is not computed in this class.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Customer)("MostActiveCustomers", frameworkOperators)
        End Function

        ''' <summary>
        ''' Returns a query with additional predicate expressions preconditioned according to parameters filter.
        ''' </summary>
        Public Function SortedCustomersQuery(
                    frameworkOperators As String
                ) As IQueryable(Of Global.ApplicationData.Implementation.Customer)

            ' The sort order comes from the named query, and frameworkOperators may add further
            ' sorting on top of it.
            Return Me.GetQuery(Of Global.ApplicationData.Implementation.Customer)("SortedCustomersQuery", frameworkOperators)
        End Function

        ''' <summary>
        ''' HasSideEffects:=False marks this as a read-only invoke, which RIA Services may send as
        ''' an HTTP GET, so it must never change data. The result is whatever the base class
        ''' computes for entitySetName, and the meaning of the Integer is defined there.
        ''' </summary>
        <Global.System.ServiceModel.DomainServices.Server.Invoke(HasSideEffects:=False)>
        Public Function __GetEntitySetCanInformation(entitySetName As String) As Integer
            Return MyBase.GetEntitySetCanInformation(entitySetName)
        End Function

        ''' <summary>
        ''' This is a read-only invoke like the one above. It reports whether the caller may run
        ''' operationName, exactly as the base class decides, and adds no check of its own.
        ''' </summary>
        <Global.System.ServiceModel.DomainServices.Server.Invoke(HasSideEffects:=False)>
        Public Function __CanExecuteOperation(operationName As String) As Boolean
            Return MyBase.CanExecuteOperation(operationName)
        End Function

        ''' <summary>
        ''' Returns a new instance of the IDataService used by this DomainService.
        ''' </summary>
        Protected Overrides Function CreateDataService() As Global.Microsoft.LightSwitch.IDataService
            ' Builds a new DataWorkspace on every call and returns its ApplicationData source.
            ' Nothing is cached here, so each call works against its own workspace.
            Return New Global.LightSwitchApplication.DataWorkspace().ApplicationData
        End Function
    End Class
End Namespace
