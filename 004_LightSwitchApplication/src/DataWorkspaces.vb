' Two data-service classes are defined here, each exposing one entity set and two lookups of a
' single entity by a nullable integer ID: InvoiceManagementEcosystemData for Shipper and
' NorthwindData for Employee. Each public member forwards through its nested DetailsClass, whose
' typed MethodSet and PropertySet fetch items by passing static Entry objects to GetItem. Each
' Entry carries a name string and a stub delegate, and the stub hands one private backing field of
' a DetailsClass instance to a framework callback. The shared constructor of each DetailsClass
' touches the entry holders so their static fields exist before any lookup. Option Strict Off lets
' the untyped results below convert implicitly, so a type mismatch shows up only at run time.
Option Strict Off
Imports System.ComponentModel
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework
Imports Microsoft.LightSwitch.Framework.Base
Imports Microsoft.LightSwitch.Details.Framework
Imports Microsoft.LightSwitch.Details.Framework.Base


''' <summary>
''' Data service for Shipper; the generic base is closed over this class and its own DetailsClass,
''' which is what makes Me.Details typed as the nested class below.
''' </summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public Class InvoiceManagementEcosystemData
    Inherits DataService(Of InvoiceManagementEcosystemData, DetailsClass)
    
    ''' <summary>
    ''' Read-only; the set is not stored on this class but fetched on each read through the static
    ''' helper, keyed by the shared entry in PropertySetProperties.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Shippers() As EntitySet(Of Shipper)
        Get
            Return DataServiceDetails(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass).GetValue(Of Shipper)(Me, DetailsClass.PropertySetProperties.Shippers)
        End Get
    End Property
    ''' <summary>
    ''' Looks up one Shipper by ID; the argument is Nullable, so callers may pass Nothing and it is
    ''' forwarded unchanged to the invocation.
    ''' </summary>
    Public Function Shippers_Single(ByVal ShipperID As Global.System.Nullable(Of Integer)) As Shipper
        Return Me.Details.Methods.Shippers_Single.CreateInvocation(ShipperID).Execute
    End Function
    ''' <summary>
    ''' Same path as Shippers_Single; the two differ only in which method entry supplies the
    ''' invocation.
    ''' </summary>
    Public Function Shippers_SingleOrDefault(ByVal ShipperID As Global.System.Nullable(Of Integer)) As Shipper
        Return Me.Details.Methods.Shippers_SingleOrDefault.CreateInvocation(ShipperID).Execute
    End Function
    
    ''' <summary>
    ''' Holds the per-instance backing data for the service's set and methods, plus the nested typed
    ''' accessors and static entry tables; kept out of editor listings by
    ''' EditorBrowsableState.Never.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits DataServiceDetails(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, DetailsClass.PropertySet, DetailsClass.MethodSet)
        
        ''' <summary>
        ''' Backing data for the Shippers set; it is never read directly by name elsewhere, only
        ''' passed out through _Shippers_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Shippers As DataServiceEntitySetProperty(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, Shipper).Data
        
        ''' <summary>
        ''' Backing data for the Shippers_Single query method, reached through
        ''' _Shippers_Single_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Shippers_Single As CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, Shipper).Data
        
        ''' <summary>
        ''' Backing data for Shippers_SingleOrDefault, reached through
        ''' _Shippers_SingleOrDefault_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Shippers_SingleOrDefault As CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, Shipper).Data
        
        ''' <summary>
        ''' Runs once before first use of DetailsClass; its only job is to force the two
        ''' entry-holder classes to initialize.
        ''' </summary>
        Shared Sub New()
            ' The local is never used; reading a shared field triggers the whole
            ' MethodSetProperties type initializer, so Shippers_SingleOrDefault is created here as
            ' well even though only Shippers_Single is named.
            Dim methodEntry As CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, Shipper).Entry = MethodSetProperties.Shippers_Single
            ' Likewise forces PropertySetProperties to build its Shippers entry; removing these
            ' reads would leave entry creation to whenever the fields are first touched elsewhere.
            Dim propertyEntry As DataServiceEntitySetProperty(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, Shipper).Entry = PropertySetProperties.Shippers
        End Sub
        
        Public Shadows ReadOnly Property Methods() As InvoiceManagementEcosystemData.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        Public Shadows ReadOnly Property Properties() As InvoiceManagementEcosystemData.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        ''' <summary>
        ''' Typed view over the service's methods; each property looks up its item with the matching
        ''' static entry.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class MethodSet
            Inherits DataServiceMethodSet(Of InvoiceManagementEcosystemData, DetailsClass)
            
            ''' <summary>
            ''' Returns the query method stored for the Shippers_Single entry.
            ''' </summary>
            Public ReadOnly Property Shippers_Single() As CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, Shipper)
                Get
                    ' TryCast yields Nothing instead of throwing if GetItem returns an object of
                    ' another type, so a mismatched entry surfaces later as a null reference at
                    ' the caller.
                    Return TryCast(GetItem(MethodSetProperties.Shippers_Single), CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, Shipper))
                End Get
            End Property
            
            ''' <summary>
            ''' Same lookup as Shippers_Single, keyed by the SingleOrDefault entry.
            ''' </summary>
            Public ReadOnly Property Shippers_SingleOrDefault() As CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, Shipper)
                Get
                    Return TryCast(GetItem(MethodSetProperties.Shippers_SingleOrDefault), CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, Shipper))
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Typed view over the service's properties, with one accessor for the single entity set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class PropertySet
            Inherits DataServicePropertySet(Of InvoiceManagementEcosystemData, DetailsClass)
            
            ''' <summary>
            ''' Gives the property object for the Shippers set, as opposed to the EntitySet value
            ''' returned by the outer Shippers property.
            ''' </summary>
            Public ReadOnly Property Shippers() As DataServiceEntitySetProperty(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, Shipper)
                Get
                    Return TryCast(GetItem(PropertySetProperties.Shippers), DataServiceEntitySetProperty(Of InvoiceManagementEcosystemData, InvoiceManagementEcosystemData.DetailsClass, Shipper))
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Static table of method entries; Friend, so only this assembly can reach the entries.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Friend Class MethodSetProperties
            
            ''' <summary>
            ''' Shared ReadOnly, so one entry object exists per application domain and all
            ''' DetailsClass instances are looked up with it; the name string matches the member
            ''' name and the stub ties the entry to the private field.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Shippers_Single As CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Entry = New CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Entry("Shippers_Single", New DetailsStub(Of DetailsClass, CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Data)(AddressOf _Shippers_Single_Stub))
            
            ''' <summary>
            ''' Built the same way as Shippers_Single but bound to its own stub, so each entry
            ''' reaches a different backing field.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Shippers_SingleOrDefault As CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Entry = New CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Entry("Shippers_SingleOrDefault", New DetailsStub(Of DetailsClass, CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Data)(AddressOf _Shippers_SingleOrDefault_Stub))
            
            ''' <summary>
            ''' Every member of this class is Shared, so an instance carries no state of its own.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' Stub shape required by DetailsStub: it gets a callback, the target DetailsClass
            ''' instance and an opaque object sf, which is passed through untouched.
            ''' </summary>
            Private Shared Sub _Shippers_Single_Stub(ByVal callback As DetailsCallback(Of DetailsClass, CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Data), ByVal details As DetailsClass, ByVal sf As Object)
                ' A nested class may read private members of its containing class, which is how
                ' the private _Shippers_Single of the given instance is handed to the callback.
                callback.Invoke(details, details._Shippers_Single, sf)
            End Sub
            
            ''' <summary>
            ''' Same pattern as the stub above, for the SingleOrDefault backing field.
            ''' </summary>
            Private Shared Sub _Shippers_SingleOrDefault_Stub(ByVal callback As DetailsCallback(Of DetailsClass, CreateScalarQueryMethod(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Data), ByVal details As DetailsClass, ByVal sf As Object)
                callback.Invoke(details, details._Shippers_SingleOrDefault, sf)
            End Sub
        End Class
        
        ''' <summary>
        ''' Static table of property entries, parallel to MethodSetProperties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Friend Class PropertySetProperties
            
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Shippers As DataServiceEntitySetProperty(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Entry = New DataServiceEntitySetProperty(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Entry("Shippers", New DetailsStub(Of DetailsClass, DataServiceEntitySetProperty(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Data)(AddressOf _Shippers_Stub))
            
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' Passes the private _Shippers field of the given instance to the callback along with
            ''' sf.
            ''' </summary>
            Private Shared Sub _Shippers_Stub(ByVal callback As DetailsCallback(Of DetailsClass, DataServiceEntitySetProperty(Of InvoiceManagementEcosystemData, DetailsClass, Shipper).Data), ByVal details As DetailsClass, ByVal sf As Object)
                callback.Invoke(details, details._Shippers, sf)
            End Sub
        End Class
    End Class
End Class

''' <summary>
''' Data service for Employee, built on the same pattern as InvoiceManagementEcosystemData with
''' Employee and EmployeeID in place of Shipper and ShipperID.
''' </summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
Public Class NorthwindData
    Inherits DataService(Of NorthwindData, DetailsClass)
    
    ''' <summary>
    ''' Read-only entity set fetched through the static helper on each access rather than held in a
    ''' field here.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
    Public ReadOnly Property Employees() As EntitySet(Of Employee)
        Get
            Return DataServiceDetails(Of NorthwindData, NorthwindData.DetailsClass).GetValue(Of Employee)(Me, DetailsClass.PropertySetProperties.Employees)
        End Get
    End Property
    ''' <summary>
    ''' ID is Nullable(Of Integer); Nothing is passed straight through to CreateInvocation.
    ''' </summary>
    Public Function Employees_Single(ByVal EmployeeID As Global.System.Nullable(Of Integer)) As Employee
        Return Me.Details.Methods.Employees_Single.CreateInvocation(EmployeeID).Execute
    End Function
    ''' <summary>
    ''' Differs from Employees_Single only in the method entry it uses.
    ''' </summary>
    Public Function Employees_SingleOrDefault(ByVal EmployeeID As Global.System.Nullable(Of Integer)) As Employee
        Return Me.Details.Methods.Employees_SingleOrDefault.CreateInvocation(EmployeeID).Execute
    End Function
    
    ''' <summary>
    ''' Per-instance backing store and typed accessors for NorthwindData.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
    Public NotInheritable Class DetailsClass
        Inherits DataServiceDetails(Of NorthwindData, NorthwindData.DetailsClass, DetailsClass.PropertySet, DetailsClass.MethodSet)
        
        ''' <summary>
        ''' Backing data for the Employees set, exposed only through _Employees_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Employees As DataServiceEntitySetProperty(Of NorthwindData, NorthwindData.DetailsClass, Employee).Data
        
        ''' <summary>
        ''' Backing data for Employees_Single, exposed through its stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Employees_Single As CreateScalarQueryMethod(Of NorthwindData, NorthwindData.DetailsClass, Employee).Data
        
        ''' <summary>
        ''' Backing data for Employees_SingleOrDefault, exposed through its stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
        Private _Employees_SingleOrDefault As CreateScalarQueryMethod(Of NorthwindData, NorthwindData.DetailsClass, Employee).Data
        
        ''' <summary>
        ''' Forces both entry-holder types to initialize before DetailsClass is used.
        ''' </summary>
        Shared Sub New()
            ' Discarded read; touching one shared field initializes every entry in
            ' MethodSetProperties, including Employees_SingleOrDefault.
            Dim methodEntry As CreateScalarQueryMethod(Of NorthwindData, NorthwindData.DetailsClass, Employee).Entry = MethodSetProperties.Employees_Single
            ' Discarded read that builds the Employees property entry.
            Dim propertyEntry As DataServiceEntitySetProperty(Of NorthwindData, NorthwindData.DetailsClass, Employee).Entry = PropertySetProperties.Employees
        End Sub
        
        ''' <summary>
        ''' Shadowed to return the typed MethodSet for this service.
        ''' </summary>
        Public Shadows ReadOnly Property Methods() As NorthwindData.DetailsClass.MethodSet
            Get
                Return MyBase.Methods
            End Get
        End Property
        
        ''' <summary>
        ''' Shadowed to return the typed PropertySet for this service.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As NorthwindData.DetailsClass.PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property
        
        ''' <summary>
        ''' Typed method lookups keyed by the static entries in MethodSetProperties.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class MethodSet
            Inherits DataServiceMethodSet(Of NorthwindData, NorthwindData.DetailsClass)
            
            ''' <summary>
            ''' Returns Nothing rather than throwing if the stored item is not of the expected type.
            ''' </summary>
            Public ReadOnly Property Employees_Single() As CreateScalarQueryMethod(Of NorthwindData, NorthwindData.DetailsClass, Employee)
                Get
                    Return TryCast(GetItem(MethodSetProperties.Employees_Single), CreateScalarQueryMethod(Of NorthwindData, NorthwindData.DetailsClass, Employee))
                End Get
            End Property
            
            ''' <summary>
            ''' Lookup keyed by the SingleOrDefault entry.
            ''' </summary>
            Public ReadOnly Property Employees_SingleOrDefault() As CreateScalarQueryMethod(Of NorthwindData, NorthwindData.DetailsClass, Employee)
                Get
                    Return TryCast(GetItem(MethodSetProperties.Employees_SingleOrDefault), CreateScalarQueryMethod(Of NorthwindData, NorthwindData.DetailsClass, Employee))
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Typed property lookup for the Employees set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>  _
        Public NotInheritable Class PropertySet
            Inherits DataServicePropertySet(Of NorthwindData, NorthwindData.DetailsClass)
            
            ''' <summary>
            ''' Returns the property object for the Employees set; the outer Employees property
            ''' returns the set itself.
            ''' </summary>
            Public ReadOnly Property Employees() As DataServiceEntitySetProperty(Of NorthwindData, NorthwindData.DetailsClass, Employee)
                Get
                    Return TryCast(GetItem(PropertySetProperties.Employees), DataServiceEntitySetProperty(Of NorthwindData, NorthwindData.DetailsClass, Employee))
                End Get
            End Property
        End Class
        
        ''' <summary>
        ''' Shared method entries for NorthwindData, visible only within this assembly.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Friend Class MethodSetProperties
            
            ''' <summary>
            ''' Entry named Employees_Single whose stub exposes _Employees_Single.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Employees_Single As CreateScalarQueryMethod(Of NorthwindData, DetailsClass, Employee).Entry = New CreateScalarQueryMethod(Of NorthwindData, DetailsClass, Employee).Entry("Employees_Single", New DetailsStub(Of DetailsClass, CreateScalarQueryMethod(Of NorthwindData, DetailsClass, Employee).Data)(AddressOf _Employees_Single_Stub))
            
            ''' <summary>
            ''' Entry named Employees_SingleOrDefault whose stub exposes _Employees_SingleOrDefault.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Employees_SingleOrDefault As CreateScalarQueryMethod(Of NorthwindData, DetailsClass, Employee).Entry = New CreateScalarQueryMethod(Of NorthwindData, DetailsClass, Employee).Entry("Employees_SingleOrDefault", New DetailsStub(Of DetailsClass, CreateScalarQueryMethod(Of NorthwindData, DetailsClass, Employee).Data)(AddressOf _Employees_SingleOrDefault_Stub))
            
            ''' <summary>
            ''' Carries no instance state; all members are Shared.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' Hands the private Employees_Single backing field of the given instance to the
            ''' callback; sf passes through unchanged.
            ''' </summary>
            Private Shared Sub _Employees_Single_Stub(ByVal callback As DetailsCallback(Of DetailsClass, CreateScalarQueryMethod(Of NorthwindData, DetailsClass, Employee).Data), ByVal details As DetailsClass, ByVal sf As Object)
                callback.Invoke(details, details._Employees_Single, sf)
            End Sub
            
            ''' <summary>
            ''' Same for the SingleOrDefault backing field.
            ''' </summary>
            Private Shared Sub _Employees_SingleOrDefault_Stub(ByVal callback As DetailsCallback(Of DetailsClass, CreateScalarQueryMethod(Of NorthwindData, DetailsClass, Employee).Data), ByVal details As DetailsClass, ByVal sf As Object)
                callback.Invoke(details, details._Employees_SingleOrDefault, sf)
            End Sub
        End Class
        
        ''' <summary>
        ''' Shared property entry table for NorthwindData.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>  _
        Friend Class PropertySetProperties
            
            ''' <summary>
            ''' The single Employees entry, shared by every NorthwindData instance.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>  _
            Public Shared ReadOnly Employees As DataServiceEntitySetProperty(Of NorthwindData, DetailsClass, Employee).Entry = New DataServiceEntitySetProperty(Of NorthwindData, DetailsClass, Employee).Entry("Employees", New DetailsStub(Of DetailsClass, DataServiceEntitySetProperty(Of NorthwindData, DetailsClass, Employee).Data)(AddressOf _Employees_Stub))
            
            ''' <summary>
            ''' No instance state; only the Shared entry is used.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
            Public Sub New()
                MyBase.New
            End Sub
            
            ''' <summary>
            ''' Passes the private _Employees field of the given instance to the callback, with sf
            ''' forwarded unchanged.
            ''' </summary>
            Private Shared Sub _Employees_Stub(ByVal callback As DetailsCallback(Of DetailsClass, DataServiceEntitySetProperty(Of NorthwindData, DetailsClass, Employee).Data), ByVal details As DetailsClass, ByVal sf As Object)
                callback.Invoke(details, details._Employees, sf)
            End Sub
        End Class
    End Class
End Class
