// Stand-in for the SharePoint team site's listdata service (_vti_bin/listdata.svc) that the
// EmployeeVacationsData data source reaches through TeamSiteDataContext: OData v2 over Atom for
// the Calendar and UserInformationList lists, as a System.Data.Services.Client context reads and
// writes them.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Xml;
using System.Xml.Linq;

namespace SharePointSite
{
    internal sealed class ListDataService
    {
        /// <summary>The path the client appends to the site address.</summary>
        public const string ServicePath = "/_vti_bin/listdata.svc";

        /// <summary>Server-side namespace of the item types; the client's type resolver maps it.</summary>
        const string TypeNamespace = "Microsoft.SharePoint.DataService.";

        static readonly XNamespace Atom = "http://www.w3.org/2005/Atom";
        static readonly XNamespace D = "http://schemas.microsoft.com/ado/2007/08/dataservices";
        static readonly XNamespace M = "http://schemas.microsoft.com/ado/2007/08/dataservices/metadata";
        static readonly XNamespace App = "http://www.w3.org/2007/app";
        const string RelatedRel = "http://schemas.microsoft.com/ado/2007/08/dataservices/related/";
        const string SchemeUri = "http://schemas.microsoft.com/ado/2007/08/dataservices/scheme";

        readonly Dictionary<string, SiteList> lists = new Dictionary<string, SiteList>(StringComparer.Ordinal);
        readonly SiteList users;
        readonly object gate = new object();

        public ListDataService(string dataFolder)
        {
            Directory.CreateDirectory(dataFolder);
            foreach (var schema in new[] { ListSchema.Calendar, ListSchema.UserInformationList })
            {
                var list = new SiteList(schema, dataFolder);
                list.Load();
                lists.Add(schema.EntitySet, list);
            }
            users = lists[ListSchema.UserInformationList.EntitySet];
            if (!users.Exists)
            {
                // A new site has one member, its owner, who is the author of items created
                // without a CreatedById.
                var owner = new ListItem();
                owner["Name"] = "Site Owner";
                owner["Account"] = "owner";
                owner["IsSiteAdmin"] = "true";
                owner["Deleted"] = "false";
                users.Add(owner);
            }
            foreach (var list in lists.Values)
                if (!list.Exists) list.Save();
        }

        sealed class Reply
        {
            public int Status = 200;
            public string ContentType;
            public byte[] Body;
            public string ETag;
            public string Location;
            public string Version = "1.0;";
        }

        /// <summary>Answers one request; never throws.</summary>
        public void Handle(HttpListenerContext context)
        {
            var request = context.Request;
            Reply reply;
            string method = request.HttpMethod.ToUpperInvariant();
            string tunnel = request.Headers["X-HTTP-Method"];
            if (method == "POST" && !string.IsNullOrEmpty(tunnel)) method = tunnel.ToUpperInvariant();
            try
            {
                lock (gate) reply = Dispatch(method, request);
            }
            catch (HttpError e)
            {
                reply = Error(e.Status, e.Message);
            }
            catch (QueryException e)
            {
                reply = Error(400, e.Message);
            }
            catch (Exception e) when (e is FormatException || e is XmlException || e is OverflowException)
            {
                reply = Error(400, e.Message);
            }
            catch (Exception e)
            {
                reply = Error(500, e.ToString());
            }
            string ifMatch = request.Headers["If-Match"];
            Console.WriteLine("{0} {1}{2} -> {3}", method, request.RawUrl, ifMatch == null ? "" : " (If-Match " + ifMatch + ")", reply.Status);
            Send(context.Response, reply);
        }

        static void Send(HttpListenerResponse response, Reply reply)
        {
            try
            {
                response.StatusCode = reply.Status;
                response.Headers["DataServiceVersion"] = reply.Version;
                response.Headers["Cache-Control"] = "no-cache";
                if (reply.ETag != null) response.Headers["ETag"] = reply.ETag;
                if (reply.Location != null) response.Headers["Location"] = reply.Location;
                if (reply.Body != null)
                {
                    response.ContentType = reply.ContentType;
                    response.ContentLength64 = reply.Body.Length;
                    response.OutputStream.Write(reply.Body, 0, reply.Body.Length);
                }
                else
                {
                    response.ContentLength64 = 0;
                }
                response.OutputStream.Close();
            }
            catch (Exception e)
            {
                Console.WriteLine("response failed: " + e.Message);
            }
        }

        sealed class HttpError : Exception
        {
            public HttpError(int status, string message) : base(message) { Status = status; }
            public int Status { get; }
        }

        static Reply Error(int status, string message)
        {
            var doc = new XDocument(new XDeclaration("1.0", "utf-8", "yes"),
                new XElement(M + "error",
                    new XElement(M + "code", string.Empty),
                    new XElement(M + "message", new XAttribute(XNamespace.Xml + "lang", "en-US"), message)));
            return new Reply { Status = status, ContentType = "application/xml;charset=utf-8", Body = Bytes(doc) };
        }

        static byte[] Bytes(XDocument doc)
        {
            var settings = new XmlWriterSettings { Encoding = new UTF8Encoding(false), Indent = false };
            using (var stream = new MemoryStream())
            {
                using (var writer = XmlWriter.Create(stream, settings)) doc.Save(writer);
                return stream.ToArray();
            }
        }

        // ---- request routing -------------------------------------------------------------

        /// <summary>The parsed resource path: list, optional key, optional navigation or $count.</summary>
        sealed class Target
        {
            public SiteList List;
            public int? Key;
            public string Navigation;   // CreatedBy / ModifiedBy
            public bool Count;
        }

        Reply Dispatch(string method, HttpListenerRequest request)
        {
            string raw = request.RawUrl;
            int q = raw.IndexOf('?');
            string path = q < 0 ? raw : raw.Substring(0, q);
            var query = ParseQuery(q < 0 ? string.Empty : raw.Substring(q + 1));

            // The service answers under /_vti_bin/listdata.svc; a client that was given the
            // service address itself as the site address is answered at / as well.
            string rootPath = "/";
            if (path.StartsWith(ServicePath, StringComparison.OrdinalIgnoreCase))
            {
                rootPath = path.Substring(0, ServicePath.Length) + "/";
                path = path.Substring(ServicePath.Length);
            }
            string serviceRoot = "http://" + request.Url.Authority + rootPath;
            path = Uri.UnescapeDataString(path.Trim('/'));

            if (path.Length == 0)
            {
                if (method != "GET") throw new HttpError(405, "Method not allowed on the service document.");
                return ServiceDocument(serviceRoot);
            }

            var target = ParsePath(path);
            switch (method)
            {
                case "GET":
                    return Get(target, query, serviceRoot);
                case "POST":
                    if (target.Key != null || target.Navigation != null || target.Count)
                        throw new HttpError(405, "POST is accepted on a list only.");
                    return Insert(target.List, ReadEntry(request, target.List.Schema), serviceRoot);
                case "MERGE":
                case "PUT":
                    return Update(Single(target, request), ReadEntry(request, target.List.Schema), method == "PUT", target.List);
                case "DELETE":
                    var item = Single(target, request);
                    target.List.Delete(item);
                    return new Reply { Status = 204 };
                default:
                    throw new HttpError(405, "Method '" + method + "' is not supported.");
            }
        }

        static Dictionary<string, string> ParseQuery(string text)
        {
            var result = new Dictionary<string, string>(StringComparer.Ordinal);
            foreach (var part in text.Split(new[] { '&' }, StringSplitOptions.RemoveEmptyEntries))
            {
                int eq = part.IndexOf('=');
                string name = Decode(eq < 0 ? part : part.Substring(0, eq));
                string value = eq < 0 ? string.Empty : Decode(part.Substring(eq + 1));
                result[name] = value;
            }
            return result;
        }

        static string Decode(string s)
        {
            return Uri.UnescapeDataString(s.Replace('+', ' '));
        }

        Target ParsePath(string path)
        {
            var segments = path.Split('/');
            var target = new Target();
            string first = segments[0];
            string keyText = null;
            int paren = first.IndexOf('(');
            if (paren >= 0)
            {
                if (!first.EndsWith(")", StringComparison.Ordinal)) throw new HttpError(400, "Bad segment '" + first + "'.");
                keyText = first.Substring(paren + 1, first.Length - paren - 2).Trim();
                first = first.Substring(0, paren);
            }
            if (!lists.TryGetValue(first, out target.List))
                throw new HttpError(404, "Resource not found for the segment '" + first + "'.");
            if (!string.IsNullOrEmpty(keyText))
            {
                if (keyText.StartsWith("Id=", StringComparison.Ordinal)) keyText = keyText.Substring(3).Trim();
                int key;
                if (!int.TryParse(keyText, NumberStyles.Integer, CultureInfo.InvariantCulture, out key))
                    throw new HttpError(400, "Bad key '" + keyText + "'.");
                target.Key = key;
            }
            for (int i = 1; i < segments.Length; i++)
            {
                string segment = segments[i];
                if (segment.Length == 0) continue;
                if (segment == "$count" && target.Key == null && target.Navigation == null && i == segments.Length - 1)
                    target.Count = true;
                else if (target.Key != null && target.Navigation == null && i == 1
                         && target.List.Schema.References.Any(r => r.Navigation == segment))
                    target.Navigation = segment;
                else
                    throw new HttpError(404, "Resource not found for the segment '" + segment + "'.");
            }
            return target;
        }

        ListItem Single(Target target, HttpListenerRequest request)
        {
            if (target.Key == null || target.Navigation != null || target.Count)
                throw new HttpError(405, "This method is accepted on a single list item only.");
            var item = target.List.Find(target.Key.Value);
            if (item == null) throw new HttpError(404, "Resource not found for the segment '" + target.List.Schema.EntitySet + "(" + target.Key + ")'.");
            string ifMatch = request.Headers["If-Match"];
            if (!string.IsNullOrEmpty(ifMatch) && ifMatch.Trim() != "*"
                && !ifMatch.Split(',').Any(tag => tag.Trim() == item.ETag))
                throw new HttpError(412, "The item has been changed since it was read (ETag " + item.ETag + ").");
            return item;
        }

        // ---- reading ---------------------------------------------------------------------

        Reply Get(Target target, Dictionary<string, string> query, string serviceRoot)
        {
            var expand = ParseExpand(query, target.Navigation != null ? users.Schema : target.List.Schema);
            if (target.Key != null)
            {
                var item = target.List.Find(target.Key.Value);
                if (item == null) throw new HttpError(404, "Resource not found for the segment '" + target.List.Schema.EntitySet + "(" + target.Key + ")'.");
                SiteList list = target.List;
                if (target.Navigation != null)
                {
                    item = Related(item, target.List.Schema.References.First(r => r.Navigation == target.Navigation));
                    if (item == null) throw new HttpError(404, "Resource not found for the segment '" + target.Navigation + "'.");
                    list = users;
                }
                var entry = Entry(list, item, expand, serviceRoot);
                entry.Add(new XAttribute(XNamespace.Xml + "base", serviceRoot));
                return new Reply { ContentType = "application/atom+xml;charset=utf-8", Body = Bytes(new XDocument(entry)), ETag = item.ETag };
            }

            IEnumerable<ListItem> items = target.List.Items;
            string filter;
            if (query.TryGetValue("$filter", out filter) && filter.Trim().Length > 0)
            {
                var condition = QueryExpression.ParseFilter(filter);
                var reader = Reader(target.List.Schema);
                items = items.Where(i => QueryExpression.IsTrue(condition.Evaluate(i, reader))).ToList();
            }
            string orderBy;
            if (query.TryGetValue("$orderby", out orderBy) && orderBy.Trim().Length > 0)
            {
                var keys = QueryExpression.ParseOrderBy(orderBy);
                var reader = Reader(target.List.Schema);
                var sorted = items.ToList();
                // List.Sort is not stable; the Id makes the order total.
                sorted.Sort((a, b) =>
                {
                    foreach (var key in keys)
                    {
                        int c = QueryExpression.Compare(key.Key.Evaluate(a, reader), key.Key.Evaluate(b, reader));
                        if (c != 0) return key.Value ? -c : c;
                    }
                    return a.Id.CompareTo(b.Id);
                });
                items = sorted;
            }
            var matched = items.ToList();
            if (target.Count)
                return new Reply
                {
                    ContentType = "text/plain;charset=utf-8",
                    Body = Encoding.UTF8.GetBytes(matched.Count.ToString(CultureInfo.InvariantCulture)),
                    Version = "2.0;",
                };
            IEnumerable<ListItem> page = matched;
            int skip = NumberOption(query, "$skip"), top = NumberOption(query, "$top");
            if (skip > 0) page = page.Skip(skip);
            if (top >= 0) page = page.Take(top);

            string entitySet = target.List.Schema.EntitySet;
            var feed = new XElement(Atom + "feed",
                new XAttribute(XNamespace.Xml + "base", serviceRoot),
                new XAttribute(XNamespace.Xmlns + "d", D.NamespaceName),
                new XAttribute(XNamespace.Xmlns + "m", M.NamespaceName),
                new XElement(Atom + "title", new XAttribute("type", "text"), entitySet),
                new XElement(Atom + "id", serviceRoot + entitySet),
                new XElement(Atom + "updated", AtomNow()),
                new XElement(Atom + "link", new XAttribute("rel", "self"), new XAttribute("title", entitySet), new XAttribute("href", entitySet)));
            var reply = new Reply { ContentType = "application/atom+xml;charset=utf-8" };
            string inlineCount;
            if (query.TryGetValue("$inlinecount", out inlineCount) && inlineCount == "allpages")
            {
                feed.Add(new XElement(M + "count", matched.Count));
                reply.Version = "2.0;";
            }
            foreach (var item in page) feed.Add(Entry(target.List, item, expand, serviceRoot));
            reply.Body = Bytes(new XDocument(feed));
            return reply;
        }

        static int NumberOption(Dictionary<string, string> query, string name)
        {
            string text;
            if (!query.TryGetValue(name, out text)) return name == "$top" ? -1 : 0;
            int value;
            if (!int.TryParse(text, NumberStyles.None, CultureInfo.InvariantCulture, out value))
                throw new HttpError(400, "Bad value for " + name + ".");
            return value;
        }

        /// <summary>$expand paths, e.g. "CreatedBy,ModifiedBy/CreatedBy", as a tree of navigations.</summary>
        Dictionary<string, object> ParseExpand(Dictionary<string, string> query, ListSchema schema)
        {
            var tree = new Dictionary<string, object>(StringComparer.Ordinal);
            string text;
            if (!query.TryGetValue("$expand", out text)) return tree;
            foreach (var path in text.Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries))
            {
                var node = tree;
                foreach (var segment in path.Trim().Split('/'))
                {
                    if (!schema.References.Any(r => r.Navigation == segment) && !users.Schema.References.Any(r => r.Navigation == segment))
                        throw new HttpError(400, "No navigation property '" + segment + "' to expand.");
                    object child;
                    if (!node.TryGetValue(segment, out child)) node[segment] = child = new Dictionary<string, object>(StringComparer.Ordinal);
                    node = (Dictionary<string, object>)child;
                }
            }
            return tree;
        }

        ListItem Related(ListItem item, UserReference reference)
        {
            string id = item.Get(reference.KeyColumn);
            return id == null ? null : users.Find(int.Parse(id, CultureInfo.InvariantCulture));
        }

        PropertyReader Reader(ListSchema schema)
        {
            return (item, path) =>
            {
                var currentSchema = schema;
                var current = item;
                for (int i = 0; i < path.Length - 1; i++)
                {
                    var reference = currentSchema.References.FirstOrDefault(r => r.Navigation == path[i]);
                    if (reference == null) throw new QueryException("No navigation property '" + path[i] + "'.");
                    current = Related(current, reference);
                    currentSchema = users.Schema;
                    if (current == null) return null;
                }
                var column = currentSchema.Find(path[path.Length - 1]);
                if (column == null) throw new QueryException("No property '" + path[path.Length - 1] + "' on " + currentSchema.TypeName + ".");
                return column.ToValue(current.Get(column.Name));
            };
        }

        XElement Entry(SiteList list, ListItem item, Dictionary<string, object> expand, string serviceRoot)
        {
            var schema = list.Schema;
            string self = schema.EntitySet + "(" + item.Id.ToString(CultureInfo.InvariantCulture) + ")";
            string title = item.Get(schema.TitleColumn);
            var entry = new XElement(Atom + "entry",
                new XAttribute(XNamespace.Xmlns + "d", D.NamespaceName),
                new XAttribute(XNamespace.Xmlns + "m", M.NamespaceName),
                new XAttribute(M + "etag", item.ETag),
                new XElement(Atom + "id", serviceRoot + self),
                new XElement(Atom + "title", new XAttribute("type", "text"), title ?? string.Empty),
                new XElement(Atom + "updated", AtomTime(item.Get("Modified"))),
                new XElement(Atom + "author", new XElement(Atom + "name")),
                new XElement(Atom + "link", new XAttribute("rel", "edit"), new XAttribute("title", schema.TypeName), new XAttribute("href", self)));
            foreach (var reference in schema.References)
            {
                var link = new XElement(Atom + "link",
                    new XAttribute("rel", RelatedRel + reference.Navigation),
                    new XAttribute("type", "application/atom+xml;type=entry"),
                    new XAttribute("title", reference.Navigation),
                    new XAttribute("href", self + "/" + reference.Navigation));
                object nested;
                if (expand.TryGetValue(reference.Navigation, out nested))
                {
                    var related = Related(item, reference);
                    link.Add(new XElement(M + "inline",
                        related == null ? null : Entry(users, related, (Dictionary<string, object>)nested, serviceRoot)));
                }
                entry.Add(link);
            }
            entry.Add(new XElement(Atom + "category",
                new XAttribute("term", TypeNamespace + schema.TypeName),
                new XAttribute("scheme", SchemeUri)));
            var properties = new XElement(M + "properties");
            foreach (var column in schema.Columns)
            {
                string value = item.Get(column.Name);
                var element = new XElement(D + column.Name);
                if (column.EdmTypeName != null) element.Add(new XAttribute(M + "type", column.EdmTypeName));
                if (value == null) element.Add(new XAttribute(M + "null", "true"));
                else element.Add(value);
                properties.Add(element);
            }
            entry.Add(new XElement(Atom + "content", new XAttribute("type", "application/xml"), properties));
            return entry;
        }

        static string AtomNow()
        {
            return XmlConvert.ToString(DateTimeOffset.Now);
        }

        static string AtomTime(string modified)
        {
            if (modified == null) return AtomNow();
            var value = Column.ParseDateTime(modified);
            var offset = value.Kind == DateTimeKind.Utc ? new DateTimeOffset(value) : new DateTimeOffset(DateTime.SpecifyKind(value, DateTimeKind.Local));
            return XmlConvert.ToString(offset);
        }

        Reply ServiceDocument(string serviceRoot)
        {
            var doc = new XDocument(new XElement(App + "service",
                new XAttribute(XNamespace.Xml + "base", serviceRoot),
                new XAttribute(XNamespace.Xmlns + "atom", Atom.NamespaceName),
                new XElement(App + "workspace",
                    new XElement(Atom + "title", "Default"),
                    lists.Keys.Select(name => new XElement(App + "collection",
                        new XAttribute("href", name),
                        new XElement(Atom + "title", name))))));
            return new Reply { ContentType = "application/atomsvc+xml;charset=utf-8", Body = Bytes(doc) };
        }

        // ---- writing ---------------------------------------------------------------------

        /// <summary>
        /// The columns of an Atom entry sent by the client: the m:properties content, the atom:title
        /// when the title column is not among them, and links to users (CreatedBy, ModifiedBy).
        /// </summary>
        ListItem ReadEntry(HttpListenerRequest request, ListSchema schema)
        {
            XDocument doc;
            using (var reader = new StreamReader(request.InputStream, request.ContentEncoding ?? Encoding.UTF8))
            {
                string text = reader.ReadToEnd();
                if (text.Trim().Length == 0) throw new HttpError(400, "An Atom entry was expected in the request body.");
                doc = XDocument.Parse(text);
            }
            var entry = doc.Root;
            if (entry == null || entry.Name != Atom + "entry") throw new HttpError(400, "An Atom entry was expected in the request body.");
            var values = new ListItem();
            var content = entry.Element(Atom + "content");
            var properties = content != null ? content.Element(M + "properties") : entry.Element(M + "properties");
            if (properties != null)
            {
                foreach (var element in properties.Elements())
                {
                    var column = schema.Find(element.Name.LocalName);
                    if (column == null) throw new HttpError(400, "The list has no column '" + element.Name.LocalName + "'.");
                    bool isNull = (string)element.Attribute(M + "null") == "true";
                    values[column.Name] = isNull ? null : column.Normalize(element.Value);
                }
            }
            var title = entry.Element(Atom + "title");
            if (title != null && !values.ContainsKey(schema.TitleColumn) && title.Value.Length > 0)
                values[schema.TitleColumn] = title.Value;
            foreach (var link in entry.Elements(Atom + "link"))
            {
                string rel = (string)link.Attribute("rel") ?? string.Empty;
                if (!rel.StartsWith(RelatedRel, StringComparison.Ordinal)) continue;
                var reference = schema.References.FirstOrDefault(r => r.Navigation == rel.Substring(RelatedRel.Length));
                string href = (string)link.Attribute("href");
                if (reference == null || href == null) continue;
                int open = href.LastIndexOf('('), close = href.LastIndexOf(')');
                int id;
                if (open < 0 || close < open || !int.TryParse(href.Substring(open + 1, close - open - 1), NumberStyles.Integer, CultureInfo.InvariantCulture, out id) || users.Find(id) == null)
                    throw new HttpError(400, "Bad link '" + href + "' for " + reference.Navigation + ".");
                values[reference.KeyColumn] = id.ToString(CultureInfo.InvariantCulture);
            }
            // Null values stay in the dictionary so that MERGE clears those columns.
            return values;
        }

        Reply Insert(SiteList list, ListItem values, string serviceRoot)
        {
            var item = list.Add(values);
            var entry = Entry(list, item, new Dictionary<string, object>(), serviceRoot);
            entry.Add(new XAttribute(XNamespace.Xml + "base", serviceRoot));
            return new Reply
            {
                Status = 201,
                ContentType = "application/atom+xml;charset=utf-8",
                Body = Bytes(new XDocument(entry)),
                ETag = item.ETag,
                Location = serviceRoot + list.Schema.EntitySet + "(" + item.Id.ToString(CultureInfo.InvariantCulture) + ")",
            };
        }

        static Reply Update(ListItem item, ListItem values, bool replace, SiteList list)
        {
            list.Update(item, values, replace);
            return new Reply { Status = 204, ETag = item.ETag };
        }
    }
}
