Imports System.ComponentModel.Composition
Imports LightSwitchApplication
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Internal

' Test helper: an in-memory store behind the common data services, so the entity rules run
' without a server. Each row class implements its entity's IImplementation.

<Export(GetType(IDataServiceFactory))>
Public Class InMemoryFactory
    Implements IDataServiceFactory

    ''' <summary>
    ''' The requested data service type is created through its parameterless constructor.
    ''' </summary>
    Public Function CreateDataService(dataServiceType As Type) As IDataService Implements IDataServiceFactory.CreateDataService
        Return CType(Activator.CreateInstance(dataServiceType), IDataService)
    End Function

    ''' <summary>
    ''' Each call returns a new, empty store, so rows are never shared between stores.
    ''' </summary>
    Public Function CreateDataServiceImplementation(Of TDataService As Class)(dataService As TDataService) As IDataServiceImplementation Implements IDataServiceFactory.CreateDataServiceImplementation
        Return New InMemoryStore()
    End Function
End Class

''' <summary>
''' Rows enter the store as soon as they are created rather than at save time. Queries and
''' navigation therefore see unsaved entities too.
''' </summary>
Public Class InMemoryStore
    Implements IDataServiceImplementation

    ''' <summary>
    ''' Rows holds every row of every entity type, including unsaved ones, and every query and
    ''' Related reads from it.
    ''' </summary>
    Public ReadOnly Rows As New List(Of Row)

    ''' <summary>
    ''' Only these five entity types have row classes. Creating or querying any other entity fails
    ''' on the dictionary lookup.
    ''' </summary>
    Private Shared ReadOnly RowTypes As New Dictionary(Of Type, Type) From {
        {GetType(Customer), GetType(CustomerRow)}, {GetType(OrderHeader), GetType(OrderHeaderRow)},
        {GetType(OrderDetail), GetType(OrderDetailRow)}, {GetType(Invoice), GetType(InvoiceRow)}, {GetType(Product), GetType(ProductRow)}}

    ''' <summary>
    ''' The row gets its store before it is returned, since Related searches Store.Rows. It is added
    ''' right away, so it is visible before any save.
    ''' </summary>
    Public Function CreateEntityImplementation(Of T As Class)() As IEntityImplementation Implements IDataServiceImplementation.CreateEntityImplementation
        Dim row = CType(Activator.CreateInstance(RowTypes(GetType(T))), Row)
        row.Store = Me
        Rows.Add(row)
        Return row
    End Function

    ''' <summary>
    ''' The query name must be the entity name plus "s_All". For example, "Customers_All" gives
    ''' every CustomerRow. Parameters and includes are not applied, an unknown name makes First
    ''' throw, and the result is a copied list.
    ''' </summary>
    Public Function ExecuteQuery(queryName As String, parameters As Object(), includes As IEnumerable(Of String)) As IEnumerable Implements IDataServiceImplementation.ExecuteQuery
        Dim rowType = RowTypes.First(Function(p) queryName = p.Key.Name & "s_All").Value
        Return Rows.Where(Function(r) r.GetType() Is rowType).ToList()
    End Function

    ''' <summary>
    ''' Added and modified rows already live in Rows and were changed in place, so only deletions
    ''' change the list. Remove matches rows by reference, because Row does not override Equals.
    ''' </summary>
    Public Sub SaveChanges(added As IEnumerable(Of IEntityImplementation), modified As IEnumerable(Of IEntityImplementation), deleted As IEnumerable(Of IEntityImplementation)) Implements IDataServiceImplementation.SaveChanges
        For Each row As Row In deleted
            Rows.Remove(row)
        Next
    End Sub
End Class

''' <summary>
''' Row is the base of the row classes and holds the store link and the host that every entity
''' implementation needs.
''' </summary>
Public MustInherit Class Row
    Implements IEntityImplementation
    ''' <summary>
    ''' Store is set by CreateEntityImplementation. Related fails until it is set.
    ''' </summary>
    Friend Store As InMemoryStore
    Private _host As IEntityImplementationHost

    ''' <summary>
    ''' Host is Nothing until Initialize has run.
    ''' </summary>
    Public ReadOnly Property Host As IEntityImplementationHost Implements IEntityImplementation.Host
        Get
            Return _host
        End Get
    End Property

    Public Sub Initialize(host As IEntityImplementationHost) Implements IEntityImplementation.Initialize
        _host = host
    End Sub

    ''' <summary>
    ''' Related scans every row of the given type and copies the matches into a list. Each call
    ''' costs a pass over the whole store, and later changes do not alter a list already returned.
    ''' </summary>
    Protected Function Related(Of TRow As Row)(isRelated As Func(Of TRow, Boolean)) As IEnumerable
        Return Store.Rows.OfType(Of TRow).Where(isRelated).ToList()
    End Function
End Class

''' <summary>
''' Scalar values are plain properties. The collections hold no state of their own and are worked
''' out from the references on the other side.
''' </summary>
Public Class CustomerRow
    Inherits Row
    Implements Customer.DetailsClass.IImplementation
    Public Property Id As Integer Implements Customer.DetailsClass.IImplementation.Id
    Public Property CompanyName As String Implements Customer.DetailsClass.IImplementation.CompanyName
    Public Property Country As String Implements Customer.DetailsClass.IImplementation.Country
    Public Property City As String Implements Customer.DetailsClass.IImplementation.City
    Public Property Address As String Implements Customer.DetailsClass.IImplementation.Address
    Public Property EmailAddress As String Implements Customer.DetailsClass.IImplementation.EmailAddress
    Public Property PhoneNumber As String Implements Customer.DetailsClass.IImplementation.PhoneNumber
    Public Property ContactName As String Implements Customer.DetailsClass.IImplementation.ContactName
    Public Property ContactTitle As String Implements Customer.DetailsClass.IImplementation.ContactTitle
    Public Property WebSite As String Implements Customer.DetailsClass.IImplementation.WebSite
    ''' <summary>
    ''' The orders are those whose Customer is this very row. Setting OrderHeaderRow.Customer is
    ''' therefore the only link to maintain.
    ''' </summary>
    Public ReadOnly Property OrderHeader As IEnumerable Implements Customer.DetailsClass.IImplementation.OrderHeader
        Get
            Return Related(Of OrderHeaderRow)(Function(o) o.Customer Is Me)
        End Get
    End Property
    ''' <summary>
    ''' The invoices are found by InvoiceRow.Customer alone, which is independent of the invoice's
    ''' order.
    ''' </summary>
    Public ReadOnly Property Invoices As IEnumerable Implements Customer.DetailsClass.IImplementation.Invoices
        Get
            Return Related(Of InvoiceRow)(Function(i) i.Customer Is Me)
        End Get
    End Property
End Class

''' <summary>
''' Customer and Invoice point at row objects. Employee_EmployeeID and Shipper_ShipperID are bare
''' numbers with no matching rows in this store.
''' </summary>
Public Class OrderHeaderRow
    Inherits Row
    Implements OrderHeader.DetailsClass.IImplementation
    Public Property Id As Integer Implements OrderHeader.DetailsClass.IImplementation.Id
    Public Property OrderDate As Date Implements OrderHeader.DetailsClass.IImplementation.OrderDate
    Public Property RequiredDate As Date Implements OrderHeader.DetailsClass.IImplementation.RequiredDate
    Public Property ShippedDate As Date? Implements OrderHeader.DetailsClass.IImplementation.ShippedDate
    Public Property Freight As Decimal? Implements OrderHeader.DetailsClass.IImplementation.Freight
    Public Property ShipCountry As String Implements OrderHeader.DetailsClass.IImplementation.ShipCountry
    Public Property ShipCity As String Implements OrderHeader.DetailsClass.IImplementation.ShipCity
    Public Property ShipAddress As String Implements OrderHeader.DetailsClass.IImplementation.ShipAddress
    Public Property Employee_EmployeeID As Integer? Implements OrderHeader.DetailsClass.IImplementation.Employee_EmployeeID
    Public Property Shipper_ShipperID As Integer? Implements OrderHeader.DetailsClass.IImplementation.Shipper_ShipperID
    Public Property Customer As IEntityImplementation Implements OrderHeader.DetailsClass.IImplementation.Customer
    Public Property Invoice As IEntityImplementation Implements OrderHeader.DetailsClass.IImplementation.Invoice
    ''' <summary>
    ''' The lines are those whose OrderHeader is this row.
    ''' </summary>
    Public ReadOnly Property OrderDetails As IEnumerable Implements OrderHeader.DetailsClass.IImplementation.OrderDetails
        Get
            Return Related(Of OrderDetailRow)(Function(d) d.OrderHeader Is Me)
        End Get
    End Property
End Class

''' <summary>
''' The row holds only forward references. The header's and the product's OrderDetails are worked
''' out from them.
''' </summary>
Public Class OrderDetailRow
    Inherits Row
    Implements OrderDetail.DetailsClass.IImplementation
    Public Property Id As Integer Implements OrderDetail.DetailsClass.IImplementation.Id
    Public Property UnitPrice As Decimal Implements OrderDetail.DetailsClass.IImplementation.UnitPrice
    Public Property Quantity As Integer Implements OrderDetail.DetailsClass.IImplementation.Quantity
    Public Property Discount As Decimal Implements OrderDetail.DetailsClass.IImplementation.Discount
    Public Property Product As IEntityImplementation Implements OrderDetail.DetailsClass.IImplementation.Product
    Public Property OrderHeader As IEntityImplementation Implements OrderDetail.DetailsClass.IImplementation.OrderHeader
End Class

''' <summary>
''' OrderHeader and Customer are set separately, and nothing keeps them consistent with each other.
''' </summary>
Public Class InvoiceRow
    Inherits Row
    Implements Invoice.DetailsClass.IImplementation
    Public Property Id As Integer Implements Invoice.DetailsClass.IImplementation.Id
    Public Property InvoiceDate As Date Implements Invoice.DetailsClass.IImplementation.InvoiceDate
    Public Property InvoiceNumber As String Implements Invoice.DetailsClass.IImplementation.InvoiceNumber
    Public Property InvoiceSubject As String Implements Invoice.DetailsClass.IImplementation.InvoiceSubject
    Public Property InvoiceDueDate As Date? Implements Invoice.DetailsClass.IImplementation.InvoiceDueDate
    Public Property InvoiceDetails As String Implements Invoice.DetailsClass.IImplementation.InvoiceDetails
    Public Property Taxes As Decimal? Implements Invoice.DetailsClass.IImplementation.Taxes
    Public Property OrderHeader As IEntityImplementation Implements Invoice.DetailsClass.IImplementation.OrderHeader
    Public Property Customer As IEntityImplementation Implements Invoice.DetailsClass.IImplementation.Customer
End Class

Public Class ProductRow
    Inherits Row
    Implements Product.DetailsClass.IImplementation
    Public Property Id As Integer Implements Product.DetailsClass.IImplementation.Id
    Public Property ProductName As String Implements Product.DetailsClass.IImplementation.ProductName
    Public Property ProductImage As Byte() Implements Product.DetailsClass.IImplementation.ProductImage
    Public Property UnitsInStock As Integer Implements Product.DetailsClass.IImplementation.UnitsInStock
    Public Property Category As Integer Implements Product.DetailsClass.IImplementation.Category
    ''' <summary>
    ''' The lines are those whose Product is this row.
    ''' </summary>
    Public ReadOnly Property OrderDetails As IEnumerable Implements Product.DetailsClass.IImplementation.OrderDetails
        Get
            Return Related(Of OrderDetailRow)(Function(d) d.Product Is Me)
        End Get
    End Property
End Class
