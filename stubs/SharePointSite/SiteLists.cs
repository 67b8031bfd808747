// Stand-in for the SharePoint team site behind the EmployeeVacationsData data source: the two
// lists the application reads and writes (Calendar and UserInformationList), their columns as
// the app's TeamSiteDataContext proxy classes declare them, and their storage on disk (one XML
// file per list in the data folder, rewritten after every change).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Xml;
using System.Xml.Linq;

namespace SharePointSite
{
    internal enum EdmKind { String, Int32, Boolean, DateTime }

    /// <summary>One column of a list.</summary>
    internal sealed class Column
    {
        public Column(string name, EdmKind kind) { Name = name; Kind = kind; }
        public string Name { get; }
        public EdmKind Kind { get; }

        /// <summary>The m:type attribute written for the column (none for strings).</summary>
        public string EdmTypeName
        {
            get
            {
                switch (Kind)
                {
                    case EdmKind.Int32: return "Edm.Int32";
                    case EdmKind.Boolean: return "Edm.Boolean";
                    case EdmKind.DateTime: return "Edm.DateTime";
                    default: return null;
                }
            }
        }

        /// <summary>Turns payload text into the stored (canonical) text; throws FormatException.</summary>
        public string Normalize(string text)
        {
            if (text == null) return null;
            switch (Kind)
            {
                case EdmKind.Int32:
                    return int.Parse(text.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture);
                case EdmKind.Boolean:
                    return XmlConvert.ToBoolean(text.Trim()) ? "true" : "false";
                case EdmKind.DateTime:
                    return FormatDateTime(ParseDateTime(text));
                default:
                    return text;
            }
        }

        /// <summary>The stored text as a value for $filter.</summary>
        public object ToValue(string text)
        {
            if (text == null) return null;
            switch (Kind)
            {
                case EdmKind.Int32: return int.Parse(text, CultureInfo.InvariantCulture);
                case EdmKind.Boolean: return text == "true";
                default: return text;
            }
        }

        public static DateTime ParseDateTime(string text)
        {
            return XmlConvert.ToDateTime(text.Trim(), XmlDateTimeSerializationMode.RoundtripKind);
        }

        public static string FormatDateTime(DateTime value)
        {
            return XmlConvert.ToString(value, XmlDateTimeSerializationMode.RoundtripKind);
        }
    }

    /// <summary>The shape of one list as the client's proxy classes expect it.</summary>
    internal sealed class ListSchema
    {
        public string EntitySet;         // name in the URL: Calendar
        public string TypeName;          // proxy class name: CalendarItem
        public string TitleColumn;       // column mapped to atom:title
        public string DefaultContentType;
        public string ContentTypeId;
        public Column[] Columns;

        /// <summary>Columns the site keeps itself; values sent by the client are ignored.</summary>
        public static readonly HashSet<string> SiteManaged = new HashSet<string>(StringComparer.Ordinal)
        {
            "Id", "ContentTypeID", "Modified", "Created", "Owshiddenversion", "Version", "Path"
        };

        /// <summary>The links from every item to its users (CreatedById, ModifiedById), written in each entry.</summary>
        public static readonly string[] UserLinks = { "CreatedBy", "ModifiedBy" };

        public Column Find(string name)
        {
            return Columns.FirstOrDefault(c => string.Equals(c.Name, name, StringComparison.Ordinal));
        }

        static Column S(string n) { return new Column(n, EdmKind.String); }
        static Column I(string n) { return new Column(n, EdmKind.Int32); }
        static Column B(string n) { return new Column(n, EdmKind.Boolean); }
        static Column D(string n) { return new Column(n, EdmKind.DateTime); }

        public static readonly ListSchema Calendar = new ListSchema
        {
            EntitySet = "Calendar",
            TypeName = "CalendarItem",
            TitleColumn = "Title",
            DefaultContentType = "Event",
            ContentTypeId = "0x0102",
            Columns = new[]
            {
                S("ContentTypeID"), S("Title"), S("Location"), D("StartTime"), D("EndTime"), S("Description"),
                B("AllDayEvent"), B("Recurrence"), B("Workspace"), S("CategoryValue"), S("LastName"), I("Id"),
                S("ContentType"), D("Modified"), D("Created"), I("CreatedById"), I("ModifiedById"),
                I("Owshiddenversion"), S("Version"), S("Path"),
            },
        };

        public static readonly ListSchema UserInformationList = new ListSchema
        {
            EntitySet = "UserInformationList",
            TypeName = "UserInformationListItem",
            TitleColumn = "Name",
            DefaultContentType = "Person",
            ContentTypeId = "0x010A",
            Columns = new[]
            {
                I("Id"), S("ContentTypeID"), S("ContentType"), S("Name"), D("Modified"), D("Created"),
                I("CreatedById"), I("ModifiedById"), I("Owshiddenversion"), S("Version"), S("Path"),
                S("Account"), S("EMail"), S("MobileNumber"), S("AboutMe"), S("SIPAddress"), B("IsSiteAdmin"),
                B("Deleted"), S("Picture"), S("Department"), S("JobTitle"),
            },
        };
    }

    /// <summary>One list item: column name to stored text; a missing column is null.</summary>
    internal sealed class ListItem : Dictionary<string, string>
    {
        public ListItem() : base(StringComparer.Ordinal) { }

        public int Id { get { return int.Parse(this["Id"], CultureInfo.InvariantCulture); } }

        public string Get(string column)
        {
            string value;
            return TryGetValue(column, out value) ? value : null;
        }

        public void Set(string column, string value)
        {
            if (value == null) Remove(column); else this[column] = value;
        }

        /// <summary>The weak ETag of the item's current version.</summary>
        public string ETag { get { return "W/\"" + (Get("Owshiddenversion") ?? "1") + "\""; } }
    }

    /// <summary>A list held in memory and saved to &lt;data folder&gt;/&lt;EntitySet&gt;.xml.</summary>
    internal sealed class SiteList
    {
        readonly string file;
        int nextId = 1;

        public SiteList(ListSchema schema, string folder)
        {
            Schema = schema;
            file = Path.Combine(folder, schema.EntitySet + ".xml");
            Items = new List<ListItem>();
        }

        public ListSchema Schema { get; }
        public List<ListItem> Items { get; }
        public bool Exists { get { return File.Exists(file); } }

        public ListItem Find(int id)
        {
            return Items.FirstOrDefault(i => i.Id == id);
        }

        /// <summary>Adds a new item with the next Id and the site-kept columns filled in.</summary>
        public ListItem Add(ListItem values)
        {
            var item = new ListItem();
            foreach (var pair in values)
                if (!ListSchema.SiteManaged.Contains(pair.Key)) item.Set(pair.Key, pair.Value);
            int id = nextId++;
            string now = Now();
            item["Id"] = id.ToString(CultureInfo.InvariantCulture);
            item["ContentTypeID"] = Schema.ContentTypeId;
            if (item.Get("ContentType") == null) item["ContentType"] = Schema.DefaultContentType;
            item["Created"] = now;
            item["Modified"] = now;
            item["Owshiddenversion"] = "1";
            item["Version"] = "1.0";
            item["Path"] = "/Lists/" + Schema.EntitySet;
            // A client-sent CreatedById is kept here, and 1 is used when none is sent, unlike
            // SharePoint, which records the user making the request as the item's author.
            if (item.Get("CreatedById") == null) item["CreatedById"] = "1";
            if (item.Get("ModifiedById") == null) item["ModifiedById"] = item["CreatedById"];
            Items.Add(item);
            Save();
            return item;
        }

        /// <summary>MERGE: the client's columns replace the item's (null clears one).</summary>
        public void Update(ListItem item, ListItem values)
        {
            foreach (var column in Schema.Columns)
            {
                if (ListSchema.SiteManaged.Contains(column.Name)) continue;
                string value;
                if (values.TryGetValue(column.Name, out value)) item.Set(column.Name, value);
            }
            int version = int.Parse(item.Get("Owshiddenversion") ?? "1", CultureInfo.InvariantCulture) + 1;
            item["Owshiddenversion"] = version.ToString(CultureInfo.InvariantCulture);
            item["Version"] = version.ToString(CultureInfo.InvariantCulture) + ".0";
            item["Modified"] = Now();
            Save();
        }

        public void Delete(ListItem item)
        {
            Items.Remove(item);
            Save();
        }

        static string Now()
        {
            var now = DateTime.Now;
            return Column.FormatDateTime(new DateTime(now.Year, now.Month, now.Day, now.Hour, now.Minute, now.Second, DateTimeKind.Unspecified));
        }

        public void Load()
        {
            Items.Clear();
            nextId = 1;
            if (!File.Exists(file)) return;
            var root = XDocument.Load(file).Root;
            foreach (var element in root.Elements("Item"))
            {
                var item = new ListItem();
                foreach (var value in element.Elements())
                    if (Schema.Find(value.Name.LocalName) != null) item[value.Name.LocalName] = value.Value;
                if (item.Get("Id") == null) continue;
                Items.Add(item);
                nextId = Math.Max(nextId, item.Id + 1);
            }
            var stored = (string)root.Attribute("NextId");
            int n;
            if (stored != null && int.TryParse(stored, NumberStyles.Integer, CultureInfo.InvariantCulture, out n))
                nextId = Math.Max(nextId, n);
        }

        public void Save()
        {
            var root = new XElement("List",
                new XAttribute("Name", Schema.EntitySet),
                new XAttribute("NextId", nextId),
                Items.Select(item => new XElement("Item",
                    Schema.Columns.Where(c => item.Get(c.Name) != null)
                        .Select(c => new XElement(c.Name, item.Get(c.Name))))));
            string temp = file + ".tmp";
            new XDocument(root).Save(temp);
            if (File.Exists(file)) File.Replace(temp, file, null);
            else File.Move(temp, file);
        }
    }
}
