// Stands in for the framework's model types that the screen designer and extension modules use
// (Microsoft.LightSwitch.Model and Microsoft.LightSwitch.Model.Storage), which can't be had.
// It holds only the members the screen template extension and the example host call.
using System;
using System.Collections.Generic;
using System.ComponentModel.Composition;
using System.IO;
using System.Resources;

namespace Microsoft.LightSwitch.Model
{
    public enum ContentItemKind
    {
        Screen,
        Group,
        Collection
    }

    /// <summary>Exported by MEF by an extension module: its model fragments and their resources.</summary>
    public interface IModuleDefinitionLoader
    {
        IEnumerable<Stream> LoadModelFragments();
        ResourceManager GetModelResourceManager();
    }

    /// <summary>MEF metadata "ModuleName": the module an exported loader loads.</summary>
    [MetadataAttribute]
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = false)]
    public sealed class ModuleDefinitionLoaderAttribute : Attribute
    {
        public ModuleDefinitionLoaderAttribute(string moduleName)
        {
            ModuleName = moduleName;
        }

        public string ModuleName { get; private set; }
    }
}

namespace Microsoft.LightSwitch.Model.Storage
{
    /// <summary>A property of a screen; <see cref="PropertyType"/> is the type id it was added with, if any.</summary>
    public class ScreenProperty
    {
        public string Name { get; set; }
        public string PropertyType { get; set; }
    }

    /// <summary>A screen property holding a collection, with its paging, search and sorting switches.</summary>
    public class ScreenCollectionProperty : ScreenProperty
    {
        public bool DisablePaging { get; set; }
        public int PageSize { get; set; }
        public bool DisableSearch { get; set; }
        public bool DisableSorting { get; set; }
    }
}
