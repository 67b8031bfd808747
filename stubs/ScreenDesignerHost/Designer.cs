// Stands in for the framework's screen designer: an example host that finds screen templates and
// extension modules by MEF, creates a screen for a data source and lets a template generate it.
using System;
using System.Collections.Generic;
using System.ComponentModel.Composition.Hosting;
using System.Linq;
using Microsoft.LightSwitch.Designers.ScreenTemplates.Model;
using Microsoft.LightSwitch.Model;
using Microsoft.LightSwitch.Model.Storage;

namespace ScreenDesignerHost
{
    public sealed class Designer : IDisposable
    {
        /// <summary>The extension assemblies the designer composes.</summary>
        public const string ExtensionPattern = "ScreenTemplateExtension.*.dll";

        private readonly CompositionContainer container;

        public Designer(string extensionDirectory)
        {
            container = new CompositionContainer(new DirectoryCatalog(extensionDirectory, ExtensionPattern));
        }

        /// <summary>The factory exported with the given Template id creates the template.</summary>
        public IScreenTemplate FindTemplate(string templateId)
        {
            var factory = container.GetExports<IScreenTemplateFactory, IDictionary<string, object>>()
                .SingleOrDefault(e => e.Metadata.TryGetValue("Id", out var id) && (string)id == templateId);
            if (factory == null)
                throw new InvalidOperationException("No screen template factory is exported for " + templateId + ".");
            return factory.Value.CreateScreenTemplate();
        }

        /// <summary>Module loaders by the module name of their ModuleDefinitionLoader attribute.</summary>
        public IEnumerable<KeyValuePair<string, IModuleDefinitionLoader>> ModuleLoaders()
        {
            return container.GetExports<IModuleDefinitionLoader, IDictionary<string, object>>()
                .Select(e => new KeyValuePair<string, IModuleDefinitionLoader>((string)e.Metadata["ModuleName"], e.Value));
        }

        /// <summary>
        /// Makes a screen named by the template's ScreenNameFormat over a collection source and its
        /// child collections, and lets the template generate its content.
        /// </summary>
        public static DesignerScreen CreateScreen(IScreenTemplate template, string screenNamespace, string source,
            IEnumerable<string> childCollections, CodeLanguage language)
        {
            if ((template.RootDataSource & RootDataSourceType.Collection) == 0)
                throw new InvalidOperationException(template.DisplayName + " takes no collection as its data source.");
            var primary = new ScreenCollectionProperty { Name = source };
            var children = template.SupportsChildCollections
                ? childCollections.Select(c => new ScreenCollectionProperty { Name = c }).ToList()
                : new List<ScreenCollectionProperty>();
            var screen = new DesignerScreen(screenNamespace, string.Format(template.ScreenNameFormat, source), language,
                primary, children);
            template.Generate(screen);
            return screen;
        }

        public void Dispose()
        {
            container.Dispose();
        }
    }
}
