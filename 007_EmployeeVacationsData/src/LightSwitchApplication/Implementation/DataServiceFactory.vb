Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel.Composition
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.ServerGenerated
Imports Microsoft.LightSwitch.Internal

Namespace LightSwitchApplication.Implementation
    ''' <summary>
    ''' With the Shared policy, MEF hands one instance to every importer of IDataServiceFactory.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")> _
    <PartCreationPolicy(CreationPolicy.Shared)> _
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Export(GetType(Microsoft.LightSwitch.Internal.IDataServiceFactory))> _
    Public Class DataServiceFactory
        Inherits Microsoft.LightSwitch.ServerGenerated.Implementation.DataServiceFactory

        ''' <summary>
        ''' Types are compared exactly, so a subclass of a listed type is not matched and goes to
        ''' the base class.
        ''' </summary>
        Protected Overrides Function CreateDataService(ByVal dataServiceType As System.Type) As Microsoft.LightSwitch.IDataService
            ' Checks the requested type against four data-source types in a fixed order. A Nothing
            ' dataServiceType throws NullReferenceException here, because Equals is called on it
            ' before any branch is chosen.
            If dataServiceType.Equals(GetType(LightSwitchApplication.ApplicationData)) Then
                ' Each call constructs a new service object, even though the factory itself is a
                ' single shared instance. For example, passing GetType(ApplicationData) yields a
                ' new ApplicationDataService.
                Return New LightSwitchApplication.ApplicationDataService()
            ElseIf dataServiceType.Equals(GetType(LightSwitchApplication.NorthwindData)) Then
                Return New LightSwitchApplication.NorthwindDataService()
            ElseIf dataServiceType.Equals(GetType(LightSwitchApplication.InvoiceManagementEcosystemData)) Then
                Return New LightSwitchApplication.InvoiceManagementEcosystemDataService()
            ElseIf dataServiceType.Equals(GetType(LightSwitchApplication.EmployeeVacationsData)) Then
                ' The same four types are checked again in CreateDataServiceImplementation below.
                ' A data source added only to this method would get its service here but would
                ' fall through to MyBase there.
                Return New LightSwitchApplication.EmployeeVacationsDataService()
            Else
                ' Any type outside the four listed ones, including a subclass of one of them, is
                ' left to the base factory unchanged.
                Return MyBase.CreateDataService(dataServiceType)
            End If
        End Function

        ''' <summary>
        ''' Dispatch follows the generic type argument, not the runtime type of dataService.
        ''' DirectCast throws InvalidCastException if dataService does not implement IDataService.
        ''' </summary>
        Protected Overrides Function CreateDataServiceImplementation(Of TDataService As Class)(ByVal dataService As TDataService) As Microsoft.LightSwitch.Internal.IDataServiceImplementation
            ' Calling this with TDataService inferred as Object routes to MyBase, even if the
            ' object passed in is an ApplicationData, because only the type argument is compared.
            If GetType(TDataService).Equals(GetType(LightSwitchApplication.ApplicationData)) Then
                ' DirectCast lets Nothing through unchanged, so a Nothing dataService for a listed
                ' type reaches the implementation constructor without a cast error.
                Return New LightSwitchApplication.Implementation.ApplicationDataServiceImplementation(DirectCast(dataService, Microsoft.LightSwitch.IDataService))
            ElseIf GetType(TDataService).Equals(GetType(LightSwitchApplication.NorthwindData)) Then
                Return New LightSwitchApplication.Implementation.NorthwindDataServiceImplementation(DirectCast(dataService, Microsoft.LightSwitch.IDataService))
            ElseIf GetType(TDataService).Equals(GetType(LightSwitchApplication.InvoiceManagementEcosystemData)) Then
                Return New LightSwitchApplication.Implementation.InvoiceManagementEcosystemDataServiceImplementation(DirectCast(dataService, Microsoft.LightSwitch.IDataService))
            ElseIf GetType(TDataService).Equals(GetType(LightSwitchApplication.EmployeeVacationsData)) Then
                Return New LightSwitchApplication.Implementation.EmployeeVacationsDataServiceImplementation(DirectCast(dataService, Microsoft.LightSwitch.IDataService))
            Else
                ' Unlisted type arguments go to the base implementation with the original, uncast
                ' dataService.
                Return MyBase.CreateDataServiceImplementation(Of TDataService)(dataService)
            End If
        End Function

    End Class
End Namespace
