// Stand-in for the application framework's runtime: the application model. The model's fragments
// (.lsml) come from the application's loader; this reads the parts the runtime uses: the
// application's name, its permissions and the relationships across data sources.
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace Microsoft.LightSwitch.Model
{
    public interface IModuleDefinition
    {
        string Name { get; }
    }

    public interface IApplicationDefinition : IModuleDefinition
    {
        IEnumerable<string> Permissions { get; }
    }

    public interface IApplicationDefinitionLoaderService
    {
        IEnumerable<Stream> LoadModelFragments();
    }

    /// <summary>A relationship across data sources: the dependent's key property holds the principal's key.</summary>
    internal sealed class VirtualRelationship
    {
        internal string Principal, PrincipalKey, PrincipalNavigation, Dependent, DependentKey, DependentNavigation;
    }

    internal sealed class ApplicationDefinition : IApplicationDefinition
    {
        internal static ApplicationDefinition Current;

        public string Name { get; private set; }
        public IEnumerable<string> Permissions { get; private set; }
        internal List<VirtualRelationship> Relationships { get; private set; }

        internal static ApplicationDefinition Load(IApplicationDefinitionLoaderService loader)
        {
            var fragments = loader.LoadModelFragments().Select(s => { using (s) return XDocument.Load(s).Root; }).ToList();
            var all = fragments.SelectMany(f => f.Elements()).ToList();
            string A(XElement e, string name) => (string)e.Attribute(name);
            var definition = new ApplicationDefinition
            {
                Name = all.Where(e => e.Name.LocalName == "Application").Select(e => A(e, "Name")).FirstOrDefault(),
                Permissions = all.Where(e => e.Name.LocalName == "Permission").Select(e => A(e, "Name")).ToList(),
                Relationships = all.Where(e => e.Name.LocalName == "Relationship").Select(e => new VirtualRelationship
                {
                    Principal = A(e, "Principal"), PrincipalKey = A(e, "PrincipalKey"), PrincipalNavigation = A(e, "PrincipalNavigation"),
                    Dependent = A(e, "Dependent"), DependentKey = A(e, "DependentKey"), DependentNavigation = A(e, "DependentNavigation"),
                }).ToList(),
            };
            Security.ApplicationPermissions.Set(definition.Permissions);
            return Current = definition;
        }
    }
}

namespace Microsoft.LightSwitch.Framework.Base
{
    /// <summary>Makes the module (the running application) of a module definition.</summary>
    public abstract class ModuleFactory : IModuleFactory
    {
        public abstract IModule GetModule(Model.IModuleDefinition moduleDefinition);
    }

    [System.AttributeUsage(System.AttributeTargets.Class)]
    public sealed class ModuleFactoryAttribute : System.Attribute
    {
        public ModuleFactoryAttribute(string moduleName) { ModuleName = moduleName; }
        public string ModuleName { get; }
    }
}
