Option Strict On
Option Explicit On

Imports System
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses

Namespace InvoiceManagementEcosystemData.Implementation
    
    Partial Public Class InvoiceManagementEcosystemDataObjectContext
        Inherits System.Data.Objects.ObjectContext

        ''' <summary>
        ''' Initializes a new InvoiceManagementEcosystemDataObjectContext object using the connection string found in the 'InvoiceManagementEcosystemDataObjectContext' section of the application configuration file.
        ''' </summary>
        Public Sub New()
            ' The "name=" form makes ObjectContext look up the connection string of that name in
            ' the configuration file, and construction fails if the entry is absent. The second
            ' argument is the default container used to resolve entity set names such as
            ' "Shippers".
            MyBase.New("name=InvoiceManagementEcosystemDataObjectContext", "InvoiceManagementEcosystemDataObjectContext")
            ' A partial method with no body here. If no other part implements it, Visual Basic
            ' removes the call.
            OnContextCreated()
        End Sub

        ''' <summary>
        ''' Initialize a new InvoiceManagementEcosystemDataObjectContext object.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            MyBase.New(connectionString, "InvoiceManagementEcosystemDataObjectContext")
            OnContextCreated()
        End Sub

        ''' <summary>
        ''' Initialize a new InvoiceManagementEcosystemDataObjectContext object.
        ''' </summary>
        Public Sub New(ByVal connection As EntityConnection)
            MyBase.New(connection, "InvoiceManagementEcosystemDataObjectContext")
            OnContextCreated()
        End Sub

        Partial Private Sub OnContextCreated()
        End Sub

#Region "ObjectSet Properties"

        ''' <summary>
        ''' There are no comments for Shippers in the schema.
        ''' </summary>
        Public ReadOnly Property Shippers() As ObjectSet(Of Shipper)
            Get
                ' Created once per context on first access and reused afterwards, so all callers
                ' on one context share the same set.
                If (Me._Shippers Is Nothing) Then
                    Me._Shippers = MyBase.CreateObjectSet(Of Shipper)("Shippers")
                End If
                Return Me._Shippers
            End Get
        End Property
        Private _Shippers As ObjectSet(Of Shipper)

        ''' <summary>
        ''' Deprecated Method for adding a new object to the Shippers EntitySet. Consider using the .Add method of the associated ObjectSet(Of T) property instead.
        ''' </summary>
        Public Sub AddToShippers(ByVal shipper As Shipper)
            ' The string must match the entity set name used in the Shippers property, or the
            ' object is not attached to that set.
            MyBase.AddObject("Shippers", shipper)
        End Sub

#End Region

    End Class

End Namespace
