// Stands in for the screen designer's side of IScreenTemplateHost: the screen being made, its
// content item tree, its properties and its code-behind.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using Microsoft.LightSwitch.Designers.ScreenTemplates.Model;
using Microsoft.LightSwitch.Model;
using Microsoft.LightSwitch.Model.Storage;

namespace ScreenDesignerHost
{
    public sealed class ContentItem
    {
        internal ContentItem(string name, ContentItemKind kind, ScreenProperty dataSource)
        {
            Name = name;
            Kind = kind;
            DataSource = dataSource;
            Children = new List<ContentItem>();
            ControlProperties = new List<KeyValuePair<string, string>>();
        }

        public string Name { get; private set; }
        public ContentItemKind Kind { get; private set; }
        public ScreenProperty DataSource { get; private set; }
        public string View { get; internal set; }
        public string DisplayName { get; internal set; }
        public bool Expanded { get; internal set; }
        public List<ContentItem> Children { get; private set; }

        /// <summary>"controlId/propertyName" and value, in the order they were set.</summary>
        public List<KeyValuePair<string, string>> ControlProperties { get; private set; }
    }

    public sealed class DesignerScreen : IScreenTemplateHost
    {
        private readonly ContentItem layout;
        private readonly List<ScreenProperty> properties = new List<ScreenProperty>();
        private readonly List<ScreenCollectionProperty> children;
        private readonly StringBuilder codeBehind = new StringBuilder();

        public DesignerScreen(string screenNamespace, string screenName, CodeLanguage language,
            ScreenCollectionProperty primary, IEnumerable<ScreenCollectionProperty> childCollections)
        {
            ScreenNamespace = screenNamespace;
            ScreenName = screenName;
            ScreenCodeBehindLanguage = language;
            PrimaryDataSourceProperty = primary;
            children = childCollections.ToList();
            properties.Add(primary);
            properties.AddRange(children);
            layout = new ContentItem(screenName, ContentItemKind.Screen, null);
        }

        public string ScreenName { get; private set; }
        public string ScreenNamespace { get; private set; }
        public CodeLanguage ScreenCodeBehindLanguage { get; private set; }
        public ScreenProperty PrimaryDataSourceProperty { get; private set; }
        public IEnumerable<ScreenCollectionProperty> ChildCollectionProperties { get { return children; } }
        public object ScreenLayoutContentItem { get { return layout; } }

        public ContentItem Layout { get { return layout; } }
        public IList<ScreenProperty> ScreenProperties { get { return properties; } }
        public string CodeBehind { get { return codeBehind.ToString(); } }

        /// <summary>Keeps letters, digits and underscores, and numbers the name on if it is taken.</summary>
        public string MakeUniqueLegalNameForContentItem(string name)
        {
            var legal = new string((name ?? "").Where(c => char.IsLetterOrDigit(c) || c == '_').ToArray());
            if (legal.Length == 0 || char.IsDigit(legal[0]))
                legal = "ContentItem" + legal;
            var unique = legal;
            for (var i = 1; IsTaken(unique); i++)
                unique = legal + i;
            return unique;
        }

        public object AddContentItem(object parent, string name, ScreenProperty dataSource)
        {
            if (!(dataSource is ScreenCollectionProperty) || !properties.Contains(dataSource))
                throw new ArgumentException("The data source is no collection property of screen " + ScreenName + ".", "dataSource");
            return Add(parent, new ContentItem(name, ContentItemKind.Collection, dataSource));
        }

        public object AddContentItem(object parent, string name, ContentItemKind kind)
        {
            return Add(parent, new ContentItem(name, kind, null));
        }

        public void SetContentItemView(object contentItem, string viewId)
        {
            Item(contentItem).View = viewId;
        }

        public void ExpandContentItem(object contentItem)
        {
            Item(contentItem).Expanded = true;
        }

        public void SetControlPropertyValue(object contentItem, string controlId, string propertyName, string value)
        {
            Item(contentItem).ControlProperties.Add(new KeyValuePair<string, string>(controlId + "/" + propertyName, value));
        }

        public void SetDisplayName(object contentItem, string displayName)
        {
            Item(contentItem).DisplayName = displayName;
        }

        public ScreenProperty AddScreenProperty(string typeId, string name)
        {
            if (properties.Any(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase)))
                throw new ArgumentException("Screen " + ScreenName + " already has a property " + name + ".", "name");
            var property = new ScreenProperty { Name = name, PropertyType = typeId };
            properties.Add(property);
            return property;
        }

        public void AddScreenCodeBehind(string code)
        {
            codeBehind.Append(code);
        }

        private object Add(object parent, ContentItem item)
        {
            if (string.IsNullOrEmpty(item.Name) || MakeUniqueLegalNameForContentItem(item.Name) != item.Name)
                throw new ArgumentException("'" + item.Name + "' is no unique legal content item name.", "name");
            Item(parent).Children.Add(item);
            return item;
        }

        private ContentItem Item(object contentItem)
        {
            var item = contentItem as ContentItem;
            if (item == null || !All(layout).Contains(item))
                throw new ArgumentException("The content item is not part of screen " + ScreenName + ".", "contentItem");
            return item;
        }

        private bool IsTaken(string name)
        {
            return All(layout).Any(i => string.Equals(i.Name, name, StringComparison.OrdinalIgnoreCase));
        }

        private static IEnumerable<ContentItem> All(ContentItem item)
        {
            return new[] { item }.Concat(item.Children.SelectMany(All));
        }
    }
}
