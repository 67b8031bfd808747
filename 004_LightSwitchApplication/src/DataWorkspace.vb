' Gives callers typed, read-only access to the workspace's four data services. Each property calls
' the shared GetValue of DataWorkspaceDetails, passing this workspace and the matching Entry from
' DetailsClass.PropertySetProperties. The service object is therefore held in the backing field
' that the entry's stub selects, not in a field of this class.
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
Partial Public NotInheritable Class DataWorkspace
    Inherits Global.Microsoft.LightSwitch.Framework.Base.DataWorkspace(Of DataWorkspace, DataWorkspace.DetailsClass)

    Public Sub New()
    End Sub

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property ApplicationData() As ApplicationData
        Get
            ' The type argument and the entry must name the same service. Each entry's stub
            ' selects only its own backing field, so pairing ApplicationData with another entry
            ' would reach the wrong service's storage.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataWorkspaceDetails(Of DataWorkspace, DetailsClass).GetValue(Of ApplicationData)(Me, DetailsClass.PropertySetProperties.ApplicationData)
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property NorthwindData() As NorthwindData
        Get
            ' Same pattern, keyed by the NorthwindData entry.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataWorkspaceDetails(Of DataWorkspace, DetailsClass).GetValue(Of NorthwindData)(Me, DetailsClass.PropertySetProperties.NorthwindData)
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    Public ReadOnly Property InvoiceManagementEcosystemData() As InvoiceManagementEcosystemData
        Get
            ' Same pattern, keyed by the InvoiceManagementEcosystemData entry.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataWorkspaceDetails(Of DataWorkspace, DetailsClass).GetValue(Of InvoiceManagementEcosystemData)(Me, DetailsClass.PropertySetProperties.InvoiceManagementEcosystemData)
        End Get
    End Property

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public ReadOnly Property EmployeeVacationsData() As EmployeeVacationsData
        Get
            ' Same pattern, keyed by the EmployeeVacationsData entry.
            Return Global.Microsoft.LightSwitch.Details.Framework.Base.DataWorkspaceDetails(Of DataWorkspace, DetailsClass).GetValue(Of EmployeeVacationsData)(Me, DetailsClass.PropertySetProperties.EmployeeVacationsData)
        End Get
    End Property

End Class
