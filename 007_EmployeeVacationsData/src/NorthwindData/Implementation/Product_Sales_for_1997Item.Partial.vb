' Represents one row of a product-sales result as an Entity Framework entity keyed by the pair
' CategoryName and ProductName, with ProductSales as its only non-key value. Interface members
' forward to the public properties, and setter changes reach the host through OnPropertyChanged
' once IEntityImplementation_Initialize has stored it. Unlike the other two entities, it has no
' relationships.
Imports System.Data.Objects.DataClasses
Imports LightSwitchApplication.Product_Sales_for_1997Item.DetailsClass
Imports Microsoft.LightSwitch.Internal

Namespace NorthwindData.Implementation
	<Serializable()> _
	<EdmEntityType(NamespaceName:="NorthwindData", Name:="Product_Sales_for_1997Item")> _
	<System.Diagnostics.DebuggerNonUserCode()> _
	<System.Runtime.Serialization.DataContract(IsReference:=True)> _
	<System.CodeDom.Compiler.GeneratedCode("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
	Public Class Product_Sales_for_1997Item
		Inherits EntityObject
		Implements LightSwitchApplication.Product_Sales_for_1997Item.DetailsClass.IImplementation

		''' <summary>
		''' Nothing until Initialize runs, so changes made before that reach only the base event.
		''' </summary>
		Private __host As IEntityImplementationHost
		Private _CategoryName As String
		Private _ProductName As String
		Private _ProductSales As Decimal?

		Private Property IImplementation_CategoryName As String Implements IImplementation.CategoryName
			Get
				Return CategoryName
			End Get
			Set(value As String)
				CategoryName = value
			End Set
		End Property

		Private Property IImplementation_ProductName As String Implements IImplementation.ProductName
			Get
				Return ProductName
			End Get
			Set(value As String)
				ProductName = value
			End Set
		End Property

		Private Property IImplementation_ProductSales As Decimal? Implements IImplementation.ProductSales
			Get
				Return ProductSales
			End Get
			Set(value As Decimal?)
				ProductSales = value
			End Set
		End Property

		Private ReadOnly Property IEntityImplementation_Host As IEntityImplementationHost Implements IEntityImplementation.Host
			Get
				Return __host
			End Get
		End Property

		''' <summary>
		''' Stores the host; a later call replaces it.
		''' </summary>
		Private Sub IEntityImplementation_Initialize(host As IEntityImplementationHost) Implements IEntityImplementation.Initialize
			__host = host
		End Sub

		Protected Overrides Sub OnPropertyChanged(propertyName As String)
			MyBase.OnPropertyChanged(propertyName)
			If __host IsNot Nothing Then
				__host.RaisePropertyChanged(propertyName)
			End If
		End Sub

		''' <summary>
		''' Fills both parts of the key, and ProductSales stays Nothing.
		''' </summary>
		Public Shared Function CreateProduct_Sales_for_1997Item(categoryName As String, productName As String) As Product_Sales_for_1997Item
			Dim o As New Product_Sales_for_1997Item()
			o.CategoryName = categoryName
			o.ProductName = productName
			Return o
		End Function

		<EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
		<System.Runtime.Serialization.DataMember()> _
		Public Property CategoryName As String
			Get
				Return _CategoryName
			End Get
			Set(value As String)
				' The ordinal comparison is case-sensitive: changing "Beverages" to "beverages"
				' reports a change, while assigning the identical string reports none.
				If Not String.Equals(_CategoryName, value, StringComparison.Ordinal) Then
					ReportPropertyChanging("CategoryName")
					_CategoryName = value
					ReportPropertyChanged("CategoryName")
				End If
			End Set
		End Property

		<System.Runtime.Serialization.DataMember()> _
		<EdmScalarProperty(EntityKeyProperty:=True, IsNullable:=False)> _
		Public Property ProductName As String
			Get
				Return _ProductName
			End Get
			Set(value As String)
				' Uses the same ordinal guard as CategoryName, because the two strings together
				' form the key.
				If Not String.Equals(_ProductName, value, StringComparison.Ordinal) Then
					ReportPropertyChanging("ProductName")
					_ProductName = value
					ReportPropertyChanged("ProductName")
				End If
			End Set
		End Property

		<System.Runtime.Serialization.DataMember()> _
		<EdmScalarProperty(EntityKeyProperty:=False, IsNullable:=True)> _
		Public Property ProductSales As Decimal?
			Get
				Return _ProductSales
			End Get
			Set(value As Decimal?)
				' There is no comparison here, so assigning the same amount again still reports a
				' change and notifies the host.
				ReportPropertyChanging("ProductSales")
				_ProductSales = value
				ReportPropertyChanged("ProductSales")
			End Set
		End Property
	End Class

End Namespace
