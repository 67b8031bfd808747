/*
 * Hands LightSwitch the model data embedded in this assembly through a MEF export keyed to the
 * module name ScreenTemplateExtension. It supplies the resource manager for model strings and
 * opens every embedded resource whose name ends in .lsml as a stream.
 */
namespace ScreenTemplateExtension
{
    using Microsoft.LightSwitch.Model;
    using System.ComponentModel.Composition;
    
    
    [ModuleDefinitionLoaderAttribute("ScreenTemplateExtension")]
    [ExportAttribute(typeof(IModuleDefinitionLoader))]
    public class ModuleLoader : IModuleDefinitionLoader
    {
        
        [System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public ModuleLoader()
        {
        }
        
        public System.Resources.ResourceManager GetModelResourceManager()
        {
            // The generated class builds this manager on first access, from the base name
            // Common.ModuleResources in this assembly.
            return global::ScreenTemplateExtension.My.Resources.ModuleResources.ResourceManager;
        }
        
        public System.Collections.Generic.IEnumerable<System.IO.Stream> LoadModelFragments()
        {
            System.Reflection.Assembly executingAssembly = System.Reflection.Assembly.GetExecutingAssembly();
            System.Collections.Generic.IList<System.IO.Stream> result = new System.Collections.Generic.List<System.IO.Stream>();
            string[] resourceNames = executingAssembly.GetManifestResourceNames();
            for (int i = 0; (i < resourceNames.Length); i = (i + 1))
            {
                string resourceName = resourceNames[i];
                // Ordinal, case-sensitive match, so a resource ending in .LSML is skipped.
                if (resourceName.EndsWith(".lsml", System.StringComparison.Ordinal))
                {
                    // Each stream is opened but not read, and is left open for the caller.
                    result.Add(executingAssembly.GetManifestResourceStream(resourceName));
                }
            }
            // With no matching resource, this is an empty list, not null.
            return result;
        }
    }
}
