Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.IdentityModel.Claims
Imports System.ServiceModel.DomainServices.Server
Imports Microsoft.LightSwitch
Imports Microsoft.LightSwitch.Framework.Server


Partial Public NotInheritable Class EmployeeVacationsDataService

End Class
