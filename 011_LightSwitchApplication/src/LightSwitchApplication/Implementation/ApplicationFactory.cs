namespace LightSwitchApplication.Implementation
{
	using System.ComponentModel;
	using System.ComponentModel.Composition;
	using System.Diagnostics;
	using Microsoft.LightSwitch;
	using Microsoft.LightSwitch.Client;
	using Microsoft.LightSwitch.ClientGenerated;
	using Microsoft.LightSwitch.ClientGenerated.Implementation;
	using Microsoft.LightSwitch.Framework.Base;
	using Microsoft.LightSwitch.Model;
	
	
	
	// This class is a MEF export that the LightSwitch client composition infrastructure uses to create your application.  We pass it
	// our custom application implementation.	
	[Export(typeof(IClientApplicationFactory))]
	[System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
	[PartCreationPolicy(CreationPolicy.Shared)]
	[EditorBrowsable(EditorBrowsableState.Never)]
	[DebuggerNonUserCodeAttribute()]
	public sealed class ApplicationFactory : ClientApplicationFactory
	{
		[DebuggerNonUserCodeAttribute()]
		public ApplicationFactory()
		{
		}
		protected override IClientApplication CreateApplication(IApplicationDefinition applicationDefinition)
		{
			return new Application(applicationDefinition);
		}
	}
}
