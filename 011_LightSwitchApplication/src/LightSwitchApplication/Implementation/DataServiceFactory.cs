using System;
using System.CodeDom.Compiler;
using System.ComponentModel.Composition;
using System.Diagnostics;
using LightSwitchApplication;

namespace LightSwitchApplication.Implementation
{
	#region Data Service

	[GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), DebuggerNonUserCode]
	[Export(typeof(global::Microsoft.LightSwitch.Internal.IDataServiceFactory)), PartCreationPolicy(CreationPolicy.Shared)]
	public class DataServiceFactory : global::Microsoft.LightSwitch.ClientGenerated.Implementation.DataServiceFactory
	{
		[DebuggerNonUserCode]
		public DataServiceFactory()
		{
		}

		protected override global::Microsoft.LightSwitch.IDataService CreateDataService(Type dataServiceType)
		{
			if (dataServiceType.Equals(typeof(global::LightSwitchApplication.NorthwindData)))
				return new global::LightSwitchApplication.NorthwindData();

			return base.CreateDataService(dataServiceType);
		}

		protected override global::Microsoft.LightSwitch.Internal.IDataServiceImplementation CreateDataServiceImplementation<TDataService>(TDataService dataService)
		{
			if (typeof(TDataService).Equals(typeof(global::LightSwitchApplication.NorthwindData)))
				return new global::LightSwitchApplication.Implementation.NorthwindData((global::Microsoft.LightSwitch.IDataService)(object)dataService);

			return base.CreateDataServiceImplementation(dataService);
		}
	}

	#endregion  // Data Service

	#region Type Mapping

	[GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0"), DebuggerNonUserCode]
	[Export(typeof(global::Microsoft.LightSwitch.Internal.ITypeMappingProvider)), PartCreationPolicy(CreationPolicy.Shared)]
	public class __TypeMapping : global::Microsoft.LightSwitch.Internal.ITypeMappingProvider
	{
		[DebuggerNonUserCode]
		public __TypeMapping()
		{
		}

		Type global::Microsoft.LightSwitch.Internal.ITypeMappingProvider.GetImplementationType(Type definitionType)
		{
			if (typeof(global::LightSwitchApplication.Category).Equals(definitionType))
				return typeof(global::LightSwitchApplication.Implementation.Category);
			if (typeof(global::LightSwitchApplication.Product).Equals(definitionType))
				return typeof(global::LightSwitchApplication.Implementation.Product);
			if (typeof(global::LightSwitchApplication.Product_Sales_for_1997Item).Equals(definitionType))
				return typeof(global::LightSwitchApplication.Implementation.Product_Sales_for_1997Item);
			return null;
		}
	}

	#endregion  // Type Mapping
}
