namespace LightSwitchApplication.Implementation
{
    using System;
    using System.ComponentModel.Composition;
    using Microsoft.LightSwitch.Internal;
    using Microsoft.LightSwitch;
    using Microsoft.LightSwitch.Framework.Client;
    
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    [Export(typeof(ITypeMappingProvider))]
    [PartCreationPolicy(CreationPolicy.Shared)]
    public class __TypeMapping : ITypeMappingProvider
    {
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public __TypeMapping()
        {
        }
        
        System.Type ITypeMappingProvider.GetImplementationType(System.Type definitionType)
        {
            if (typeof(LightSwitchApplication.Customer).Equals(definitionType))
            {
                return typeof(Customer);
            }
            if (typeof(LightSwitchApplication.Invoice).Equals(definitionType))
            {
                return typeof(Invoice);
            }
            if (typeof(LightSwitchApplication.OrderDetail).Equals(definitionType))
            {
                return typeof(OrderDetail);
            }
            if (typeof(LightSwitchApplication.OrderHeader).Equals(definitionType))
            {
                return typeof(OrderHeader);
            }
            if (typeof(LightSwitchApplication.Product).Equals(definitionType))
            {
                return typeof(Product);
            }
            if (typeof(LightSwitchApplication.Employee).Equals(definitionType))
            {
                return typeof(Employee);
            }
            if (typeof(LightSwitchApplication.Shipper).Equals(definitionType))
            {
                return typeof(Shipper);
            }
            if (typeof(LightSwitchApplication.Calendar).Equals(definitionType))
            {
                return typeof(Calendar);
            }
            if (typeof(LightSwitchApplication.UserInformationList).Equals(definitionType))
            {
                return typeof(UserInformationList);
            }
            return null;
        }
    }
}
