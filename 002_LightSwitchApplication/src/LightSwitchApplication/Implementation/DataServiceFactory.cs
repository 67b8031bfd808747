namespace LightSwitchApplication.Implementation
{
    using System;
    using System.ComponentModel.Composition;
    using Microsoft.LightSwitch.ClientGenerated.Implementation;
    using Microsoft.LightSwitch.Internal;
    using Microsoft.LightSwitch.Framework.Client;
    using Microsoft.LightSwitch.IO;
    using Microsoft.LightSwitch;
    
    [Export(typeof(IDataServiceFactory))]
    [PartCreationPolicy(CreationPolicy.Shared)]
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    public class DataServiceFactory : Microsoft.LightSwitch.ClientGenerated.Implementation.DataServiceFactory
    {
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public DataServiceFactory()
        {
        }
        
        protected override Microsoft.LightSwitch.IDataService CreateDataService(System.Type dataServiceType)
        {
            if (dataServiceType.Equals(typeof(global::LightSwitchApplication.ApplicationData)))
            {
                return new global::LightSwitchApplication.ApplicationData();
            }
            if (dataServiceType.Equals(typeof(global::LightSwitchApplication.NorthwindData)))
            {
                return new global::LightSwitchApplication.NorthwindData();
            }
            if (dataServiceType.Equals(typeof(global::LightSwitchApplication.InvoiceManagementEcosystemData)))
            {
                return new global::LightSwitchApplication.InvoiceManagementEcosystemData();
            }
            if (dataServiceType.Equals(typeof(global::LightSwitchApplication.EmployeeVacationsData)))
            {
                return new global::LightSwitchApplication.EmployeeVacationsData();
            }
            return base.CreateDataService(dataServiceType);
        }
        
        protected override Microsoft.LightSwitch.Internal.IDataServiceImplementation CreateDataServiceImplementation<TDataService>(TDataService dataService)
        {
            if (typeof(TDataService).Equals(typeof(global::LightSwitchApplication.ApplicationData)))
            {
                return new global::LightSwitchApplication.Implementation.ApplicationData(((global::Microsoft.LightSwitch.IDataService)(object)(dataService)));
            }
            if (typeof(TDataService).Equals(typeof(global::LightSwitchApplication.NorthwindData)))
            {
                return new global::LightSwitchApplication.Implementation.NorthwindData(((global::Microsoft.LightSwitch.IDataService)(object)(dataService)));
            }
            if (typeof(TDataService).Equals(typeof(global::LightSwitchApplication.InvoiceManagementEcosystemData)))
            {
                return new global::LightSwitchApplication.Implementation.InvoiceManagementEcosystemData(((global::Microsoft.LightSwitch.IDataService)(object)(dataService)));
            }
            if (typeof(TDataService).Equals(typeof(global::LightSwitchApplication.EmployeeVacationsData)))
            {
                return new global::LightSwitchApplication.Implementation.EmployeeVacationsData(((global::Microsoft.LightSwitch.IDataService)(object)(dataService)));
            }
            return base.CreateDataServiceImplementation<TDataService>(dataService);
        }
    }
}
