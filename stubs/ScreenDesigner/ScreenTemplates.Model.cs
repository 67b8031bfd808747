// Stands in for the framework's screen designer model (Microsoft.LightSwitch.Designers.ScreenTemplates.Model),
// which can't be had. It holds only the members the screen template extension and the example host call.
using System;
using System.Collections.Generic;
using System.ComponentModel.Composition;
using Microsoft.LightSwitch.Model;
using Microsoft.LightSwitch.Model.Storage;

namespace Microsoft.LightSwitch.Designers.ScreenTemplates.Model
{
    /// <summary>A screen template: what the designer shows of it, and Generate, which fills a new screen.</summary>
    public interface IScreenTemplate
    {
        string TemplateName { get; }
        string DisplayName { get; }
        string Description { get; }
        string ScreenNameFormat { get; }
        Uri PreviewImage { get; }
        Uri SmallIcon { get; }
        RootDataSourceType RootDataSource { get; }
        bool SupportsChildCollections { get; }
        void Generate(IScreenTemplateHost host);
    }

    /// <summary>Exported by MEF with a <see cref="TemplateAttribute"/> naming the template it creates.</summary>
    public interface IScreenTemplateFactory
    {
        IScreenTemplate CreateScreenTemplate();
    }

    /// <summary>MEF metadata "Id": the template id of an exported factory.</summary>
    [MetadataAttribute]
    [AttributeUsage(AttributeTargets.Class, AllowMultiple = false)]
    public sealed class TemplateAttribute : Attribute
    {
        public TemplateAttribute(string id)
        {
            Id = id;
        }

        public string Id { get; private set; }
    }

    /// <summary>The kinds of data a template can be given as its screen's primary source.</summary>
    [Flags]
    public enum RootDataSourceType
    {
        Collection = 1,
        ScalarEntity = 2,
        Both = Collection | ScalarEntity
    }

    public enum CodeLanguage
    {
        CSharp,
        VB
    }

    /// <summary>
    /// The screen being made, as a template sees it. Content items are the host's own objects:
    /// a template only passes back what the host gave it.
    /// </summary>
    public interface IScreenTemplateHost
    {
        string ScreenName { get; }
        string ScreenNamespace { get; }
        CodeLanguage ScreenCodeBehindLanguage { get; }
        object ScreenLayoutContentItem { get; }
        ScreenProperty PrimaryDataSourceProperty { get; }
        IEnumerable<ScreenCollectionProperty> ChildCollectionProperties { get; }

        string MakeUniqueLegalNameForContentItem(string name);
        object AddContentItem(object parent, string name, ScreenProperty dataSource);
        object AddContentItem(object parent, string name, ContentItemKind kind);
        void SetContentItemView(object contentItem, string viewId);
        void ExpandContentItem(object contentItem);
        void SetControlPropertyValue(object contentItem, string controlId, string propertyName, string value);
        void SetDisplayName(object contentItem, string displayName);
        ScreenProperty AddScreenProperty(string typeId, string name);
        void AddScreenCodeBehind(string code);
    }
}
