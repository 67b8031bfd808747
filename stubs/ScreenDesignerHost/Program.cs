// Stands in for the screen designer's part when a screen is added from a template: prints the
// extension module, the template's description and what the template added to each screen.
//   ScreenDesignerHost.exe                              Customers (Orders, Invoices) in C# and VB, Invoices alone in VB
//   ScreenDesignerHost.exe [--cs|--vb] Source [Child...]  one screen over Source and its child collections
using System;
using System.Collections;
using System.Globalization;
using System.IO;
using System.Linq;
using Microsoft.LightSwitch.Designers.ScreenTemplates.Model;
using Microsoft.LightSwitch.Model.Storage;

namespace ScreenDesignerHost
{
    public static class Program
    {
        public const string TemplateId = "ScreenTemplateExtension:MasterDetailScreenTemplate";
        public const string ScreenNamespace = "LightSwitchApplication";

        public static int Main(string[] args)
        {
            var language = CodeLanguage.VB;
            var names = args.ToList();
            if (names.Count > 0 && (names[0] == "--cs" || names[0] == "--vb"))
            {
                language = names[0] == "--cs" ? CodeLanguage.CSharp : CodeLanguage.VB;
                names.RemoveAt(0);
            }
            if (args.Length > 0 && names.Count == 0)
            {
                Console.Error.WriteLine("usage: ScreenDesignerHost.exe [--cs|--vb] Source [ChildCollection...]");
                return 2;
            }

            using (var designer = new Designer(AppDomain.CurrentDomain.BaseDirectory))
            {
                foreach (var loader in designer.ModuleLoaders())
                    PrintModule(loader.Key, loader.Value);

                var template = designer.FindTemplate(TemplateId);
                Console.WriteLine("Template {0}: {1}", template.TemplateName, template.DisplayName);
                Console.WriteLine("  {0}", template.Description);
                Console.WriteLine("  root data source: {0}; child collections: {1}; screen name: {2}",
                    template.RootDataSource, template.SupportsChildCollections ? "yes" : "no", template.ScreenNameFormat);
                Console.WriteLine("  icon {0}, preview {1}", template.SmallIcon, template.PreviewImage);

                if (names.Count > 0)
                    Print(Designer.CreateScreen(template, ScreenNamespace, names[0], names.Skip(1), language));
                else
                {
                    var children = new[] { "Orders", "Invoices" };
                    Print(Designer.CreateScreen(template, ScreenNamespace, "Customers", children, CodeLanguage.CSharp));
                    Print(Designer.CreateScreen(template, ScreenNamespace, "Customers", children, CodeLanguage.VB));
                    Print(Designer.CreateScreen(template, ScreenNamespace, "Invoices", new string[0], CodeLanguage.VB));
                }
            }
            return 0;
        }

        private static void PrintModule(string moduleName, Microsoft.LightSwitch.Model.IModuleDefinitionLoader loader)
        {
            Console.WriteLine("Module {0}", moduleName);
            foreach (var fragment in loader.LoadModelFragments())
                using (var reader = new StreamReader(fragment))
                    Console.WriteLine("  model fragment:{0}    {1}", Environment.NewLine,
                        reader.ReadToEnd().Trim().Replace("\n", "\n    "));
            var resources = loader.GetModelResourceManager();
            var set = resources.GetResourceSet(CultureInfo.InvariantCulture, true, false);
            Console.WriteLine("  resources {0}: {1} entries", resources.BaseName, set.Cast<DictionaryEntry>().Count());
        }

        private static void Print(DesignerScreen screen)
        {
            Console.WriteLine();
            Console.WriteLine("Screen {0}.{1} ({2} code-behind)", screen.ScreenNamespace, screen.ScreenName,
                screen.ScreenCodeBehindLanguage);
            Console.WriteLine("Content items:");
            Print(screen.Layout, "  ");
            Console.WriteLine("Screen properties:");
            foreach (var property in screen.ScreenProperties)
                Console.WriteLine("  {0}: {1}", property.Name, Describe(property));
            Console.WriteLine("Code-behind:");
            Console.WriteLine(screen.CodeBehind.Length == 0 ? "  (none)" : screen.CodeBehind);
        }

        private static void Print(ContentItem item, string indent)
        {
            var line = indent + item.Name + " [" + item.Kind + "]";
            if (item.DataSource != null) line += " bound to " + item.DataSource.Name;
            if (item.View != null) line += ", view " + item.View;
            if (item.Expanded) line += ", expanded";
            if (item.DisplayName != null) line += ", display name \"" + item.DisplayName + "\"";
            Console.WriteLine(line);
            foreach (var property in item.ControlProperties)
                Console.WriteLine("{0}    {1} = {2}", indent, property.Key, property.Value);
            foreach (var child in item.Children)
                Print(child, indent + "  ");
        }

        private static string Describe(ScreenProperty property)
        {
            var collection = property as ScreenCollectionProperty;
            if (collection == null)
                return property.PropertyType;
            return string.Format("collection; paging {0}, search {1}, sorting {2}",
                collection.DisablePaging ? "off"
                    : collection.PageSize > 0 ? "on, " + collection.PageSize + " rows a page" : "on",
                collection.DisableSearch ? "off" : "on", collection.DisableSorting ? "off" : "on");
        }
    }
}
