namespace LightSwitchApplication.Implementation
{
    using System.CodeDom.Compiler;

    /// <summary>
    /// Creates a new application object.
    /// </summary>
    [System.ComponentModel.Composition.ExportAttribute(typeof(Microsoft.LightSwitch.ClientGenerated.IClientApplicationFactory))]
    [System.ComponentModel.Composition.PartCreationPolicyAttribute(System.ComponentModel.Composition.CreationPolicy.NonShared)]
    [System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
    [GeneratedCodeAttribute("Microsoft.LightSwitch.BuildTasks.CodeGen", "10.0.0.0")]
    public sealed class ApplicationFactory : Microsoft.LightSwitch.ClientGenerated.Implementation.ClientApplicationFactory
    {
        /// <summary>
        /// Creates a new application factory instance.
        /// </summary>
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public ApplicationFactory()
        {
        }
        
        /// <summary>
        /// Creates a new instance based on the given definition.
        /// </summary>
        /// <param name="applicationDefinition">The application model.</param>
        /// <returns>A new application object.</returns>
        protected override Microsoft.LightSwitch.Client.IClientApplication CreateApplication(Microsoft.LightSwitch.Model.IApplicationDefinition applicationDefinition)
        {
            return new Application(applicationDefinition);
        }
    }
}
