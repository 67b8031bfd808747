Option Strict On
Option Explicit On

Imports System
Imports System.Data.EntityClient
Imports System.Data.Objects
Imports System.Data.Objects.DataClasses


Namespace NorthwindData.Implementation
    
    Partial Public Class NorthwindDataObjectContext
        Inherits System.Data.Objects.ObjectContext

        ''' <summary>
        ''' Initializes a new NorthwindDataObjectContext object using the connection string found in the 'NorthwindDataObjectContext' section of the application configuration file.
        ''' </summary>
        Public Sub New()
            ' Reads the named connection string from the configuration file and fails if that
            ' entry is missing. The container name resolves sets such as "Employees".
            MyBase.New("name=NorthwindDataObjectContext", "NorthwindDataObjectContext")
            ' Partial hook. The call disappears when no part of the class implements it.
            OnContextCreated()
        End Sub

        ''' <summary>
        ''' Initialize a new NorthwindDataObjectContext object.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            MyBase.New(connectionString, "NorthwindDataObjectContext")
            OnContextCreated()
        End Sub

        ''' <summary>
        ''' Initialize a new NorthwindDataObjectContext object.
        ''' </summary>
        Public Sub New(ByVal connection As EntityConnection)
            MyBase.New(connection, "NorthwindDataObjectContext")
            OnContextCreated()
        End Sub

        Partial Private Sub OnContextCreated()
        End Sub

#Region "ObjectSet Properties"

        ''' <summary>
        ''' There are no comments for Employees in the schema.
        ''' </summary>
        Public ReadOnly Property Employees() As ObjectSet(Of Employee)
            Get
                ' Built lazily on first use, then the same ObjectSet is returned for the life of
                ' this context.
                If (Me._Employees Is Nothing) Then
                    Me._Employees = MyBase.CreateObjectSet(Of Employee)("Employees")
                End If
                Return Me._Employees
            End Get
        End Property
        Private _Employees As ObjectSet(Of Employee)

        ''' <summary>
        ''' Deprecated Method for adding a new object to the Employees EntitySet. Consider using the .Add method of the associated ObjectSet(Of T) property instead.
        ''' </summary>
        Public Sub AddToEmployees(ByVal employee As Employee)
            ' "Employees" has to match the set name in the Employees property above.
            MyBase.AddObject("Employees", employee)
        End Sub

#End Region

    End Class

End Namespace
