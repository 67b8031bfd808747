' Maps each application entity type to its implementation type across four data sources:
' ApplicationData, NorthwindData, InvoiceManagementEcosystemData and EmployeeVacationsData. The
' class is exported through MEF as an ITypeMappingProvider with a shared creation policy, so one
' instance per container serves every lookup.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel.Composition
Imports Microsoft.LightSwitch.Internal

Namespace LightSwitchApplication.Implementation
    <PartCreationPolicy(CreationPolicy.Shared)> _
    <Export(GetType(Microsoft.LightSwitch.Internal.ITypeMappingProvider))> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    Public Class __TypeMapping
        Implements ITypeMappingProvider

        ''' <summary>
        ''' Compares by exact type equality, so the order of branches does not matter, and a derived
        ''' or unlisted type returns Nothing. For example, LightSwitchApplication.Calendar maps to
        ''' EmployeeVacationsData.Implementation.Calendar, the type the vacations service creates.
        ''' Because the method is Private, it is reachable only through the ITypeMappingProvider
        ''' interface.
        ''' </summary>
        Private Function GetImplementationType(ByVal definitionType As System.Type) As System.Type Implements Microsoft.LightSwitch.Internal.ITypeMappingProvider.GetImplementationType
            If GetType(LightSwitchApplication.Customer).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.Customer)
            ElseIf GetType(LightSwitchApplication.Invoice).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.Invoice)
            ElseIf GetType(LightSwitchApplication.OrderDetail).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.OrderDetail)
            ElseIf GetType(LightSwitchApplication.OrderHeader).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.OrderHeader)
            ElseIf GetType(LightSwitchApplication.Product).Equals(definitionType) Then
                Return GetType(Global.ApplicationData.Implementation.Product)
            ElseIf GetType(LightSwitchApplication.Employee).Equals(definitionType) Then
                Return GetType(Global.NorthwindData.Implementation.Employee)
            ElseIf GetType(LightSwitchApplication.Shipper).Equals(definitionType) Then
                Return GetType(Global.InvoiceManagementEcosystemData.Implementation.Shipper)
            ElseIf GetType(LightSwitchApplication.Calendar).Equals(definitionType) Then
                Return GetType(Global.EmployeeVacationsData.Implementation.Calendar)
            ElseIf GetType(LightSwitchApplication.UserInformationList).Equals(definitionType) Then
                Return GetType(Global.EmployeeVacationsData.Implementation.UserInformationList)
            Else
                Return Nothing
            End If
        End Function

    End Class
End Namespace
