namespace LightSwitchApplication.Implementation
{
	using System.ComponentModel;
	using System.ComponentModel.Composition;
	using System.Diagnostics;
	using Microsoft.LightSwitch;
	using Microsoft.LightSwitch.Model;
	using Microsoft.LightSwitch.Framework.Base;
	
	
	
	// This class is a MEF export that the LightSwitch client composition infrastructure uses to create an instance of
	// this module.  We simply return the one instance owned by the Application.
	[Export(typeof(IModuleFactory))]
	[System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
	[PartCreationPolicy(CreationPolicy.Shared)]
	[Microsoft.LightSwitch.Framework.Base.ModuleFactoryAttribute("LightSwitchApplication")]
	[EditorBrowsable(EditorBrowsableState.Never)]
	[DebuggerNonUserCodeAttribute()]
	public sealed class ModuleFactory : Microsoft.LightSwitch.Framework.Base.ModuleFactory
	{
		[DebuggerNonUserCodeAttribute()]
		public ModuleFactory()
		{
		}
		public override IModule GetModule(IModuleDefinition moduleDefinition)
		{
			return LightSwitchApplication.Application.Current;
		}
	}
}
