' Holds the details metadata for the data workspace's four data services. Each service has three
' parts: a per-instance Data field on DetailsClass, a shared Entry in PropertySetProperties that
' carries the service's name and a stub delegate, and a typed accessor on PropertySet. The
' framework base class reaches a service's storage only through its Entry. It calls the Entry's
' stub with a callback and a DetailsClass instance, and the stub passes that instance's own field
' to the callback. PropertySet looks up the same Entry objects with GetItem, and DataWorkspace.vb
' passes them to GetValue, so each Entry, its stub and its backing field must stay paired.
Partial Public Class DataWorkspace

    ''' <summary>
    ''' Details object for one DataWorkspace. The generic arguments bind the base class to this
    ''' workspace, to this class and to its nested PropertySet, so base-class members work with
    ''' these concrete types.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>
    Public NotInheritable Class DetailsClass
        Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataWorkspaceDetails(Of DataWorkspace, DetailsClass, DetailsClass.PropertySet)

        ''' <summary>
        ''' Storage for the ApplicationData service's details. Nothing here names it except
        ''' _ApplicationData_Stub, which hands it to the framework callback, and the debugger
        ''' attribute hides it from variable windows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _ApplicationData As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, ApplicationData).Data

        ''' <summary>
        ''' Storage for the NorthwindData service, reached only through _NorthwindData_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _NorthwindData As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, NorthwindData).Data

        ''' <summary>
        ''' Storage for the InvoiceManagementEcosystemData service, reached only through
        ''' _InvoiceManagementEcosystemData_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _InvoiceManagementEcosystemData As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, InvoiceManagementEcosystemData).Data

        ''' <summary>
        ''' Storage for the EmployeeVacationsData service, reached only through
        ''' _EmployeeVacationsData_Stub.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
        Private _EmployeeVacationsData As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, EmployeeVacationsData).Data

        Shared Sub New()
            ' Reading one shared field of PropertySetProperties runs that class's shared
            ' initializers. As a result, all four Entry objects and their stubs exist before any
            ' DetailsClass instance is created or looked up.
            Dim c As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, ApplicationData).Entry = PropertySetProperties.ApplicationData
        End Sub

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Shadows the base property so callers get the concrete PropertySet with its four typed
        ''' service accessors.
        ''' </summary>
        Public Shadows ReadOnly Property Properties() As PropertySet
            Get
                Return MyBase.Properties
            End Get
        End Property

        ''' <summary>
        ''' Typed view over this details object's items. Each accessor uses the matching shared
        ''' Entry from PropertySetProperties as the lookup key.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        Public NotInheritable Class PropertySet
            Inherits Global.Microsoft.LightSwitch.Details.Framework.Base.DataWorkspacePropertySet(Of DataWorkspace, DetailsClass)

            Public Sub New()
            End Sub

            Public ReadOnly Property ApplicationData() As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, ApplicationData)
                Get
                    ' GetItem finds the item registered under the ApplicationData entry. TryCast
                    ' yields Nothing instead of throwing if that item is not of the
                    ' ApplicationData property type.
                    Return TryCast(Me.GetItem(PropertySetProperties.ApplicationData), Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, ApplicationData))
                End Get
            End Property

            Public ReadOnly Property NorthwindData() As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, NorthwindData)
                Get
                    ' Same lookup, keyed by the NorthwindData entry. It yields Nothing on a type
                    ' mismatch.
                    Return TryCast(Me.GetItem(PropertySetProperties.NorthwindData), Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, NorthwindData))
                End Get
            End Property

            Public ReadOnly Property InvoiceManagementEcosystemData() As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, InvoiceManagementEcosystemData)
                Get
                    ' Same lookup, keyed by the InvoiceManagementEcosystemData entry.
                    Return TryCast(Me.GetItem(PropertySetProperties.InvoiceManagementEcosystemData), Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, InvoiceManagementEcosystemData))
                End Get
            End Property

            Public ReadOnly Property EmployeeVacationsData() As Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, EmployeeVacationsData)
                Get
                    ' Same lookup, keyed by the EmployeeVacationsData entry.
                    Return TryCast(Me.GetItem(PropertySetProperties.EmployeeVacationsData), Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, EmployeeVacationsData))
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Shared registry with one Entry per data service. These objects are the keys used by
        ''' PropertySet.GetItem and by the GetValue calls in DataWorkspace, so every lookup for a
        ''' service goes through the same instance.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Friend Class PropertySetProperties

            ''' <summary>
            ''' Pairs the name "ApplicationData" with a stub. The stub lets shared framework code
            ''' reach the _ApplicationData field of any DetailsClass instance, even though that
            ''' field is private.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly ApplicationData As New Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, ApplicationData).Entry("ApplicationData", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, ApplicationData).Data)(AddressOf _ApplicationData_Stub))

            ''' <summary>
            ''' Entry for NorthwindData, wired to _NorthwindData_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly NorthwindData As New Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, NorthwindData).Entry("NorthwindData", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, NorthwindData).Data)(AddressOf _NorthwindData_Stub))

            ''' <summary>
            ''' Entry for InvoiceManagementEcosystemData, wired to
            ''' _InvoiceManagementEcosystemData_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly InvoiceManagementEcosystemData As New Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, InvoiceManagementEcosystemData).Entry("InvoiceManagementEcosystemData", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, InvoiceManagementEcosystemData).Data)(AddressOf _InvoiceManagementEcosystemData_Stub))

            ''' <summary>
            ''' Entry for EmployeeVacationsData, wired to _EmployeeVacationsData_Stub.
            ''' </summary>
            <Global.System.Diagnostics.DebuggerBrowsableAttribute(Global.System.Diagnostics.DebuggerBrowsableState.Never)>
            Public Shared ReadOnly EmployeeVacationsData As New Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, EmployeeVacationsData).Entry("EmployeeVacationsData", New Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsStub(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, EmployeeVacationsData).Data)(AddressOf _EmployeeVacationsData_Stub))

            ''' <summary>
            ''' The framework calls this with a callback c, a details instance d and a state object
            ''' sf. It invokes c with d, d's own _ApplicationData field and sf unchanged, so the
            ''' callback acts on that instance's storage for this service only.
            ''' </summary>
            Private Shared Sub _ApplicationData_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, ApplicationData).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._ApplicationData, sf)
            End Sub

            ''' <summary>
            ''' Same forwarding, but it supplies d._NorthwindData to the callback.
            ''' </summary>
            Private Shared Sub _NorthwindData_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, NorthwindData).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._NorthwindData, sf)
            End Sub

            ''' <summary>
            ''' Same forwarding, but it supplies d._InvoiceManagementEcosystemData.
            ''' </summary>
            Private Shared Sub _InvoiceManagementEcosystemData_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, InvoiceManagementEcosystemData).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._InvoiceManagementEcosystemData, sf)
            End Sub

            ''' <summary>
            ''' Same forwarding, but it supplies d._EmployeeVacationsData.
            ''' </summary>
            Private Shared Sub _EmployeeVacationsData_Stub(ByVal c As Global.Microsoft.LightSwitch.Details.Framework.Base.DetailsCallback(Of DetailsClass, Global.Microsoft.LightSwitch.Details.Framework.DataWorkspaceDataServiceProperty(Of DataWorkspace, DetailsClass, EmployeeVacationsData).Data), ByVal d As DetailsClass, ByVal sf As Object)
                c(d, d._EmployeeVacationsData, sf)
            End Sub

        End Class

    End Class

End Class
