// Stand-in for the SharePoint team site's listdata service (_vti_bin/listdata.svc) that the
// EmployeeVacationsData data source reaches through TeamSiteDataContext: OData v2 over Atom for
// the Calendar and UserInformationList lists, serving what that System.Data.Services.Client
// context sends: GET of a list as a feed (all items, or those of the $filter its by-key queries
// send), POST of a new item, and MERGE and DELETE of one item under its ETag (If-Match).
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
        const string RelatedRel = "http://schemas.microsoft.com/ado/2007/08/dataservices/related/";
        const string SchemeUri = "http://schemas.microsoft.com/ado/2007/08/dataservices/scheme";

        readonly Dictionary<string, SiteList> lists = new Dictionary<string, SiteList>(StringComparer.Ordinal);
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
            var users = lists[ListSchema.UserInformationList.EntitySet];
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
        }

        /// <summary>Answers one request; never throws.</summary>
        public void Handle(HttpListenerContext context)
        {
            var request = context.Request;
            Reply reply;
            string method = request.HttpMethod.ToUpperInvariant();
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
                // The full exception text, stack trace included, goes back to the client. WCF Data
                // Services, on which the real listdata service runs, sends only a generic message
                // unless verbose errors are turned on.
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
                response.Headers["DataServiceVersion"] = "1.0;";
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

        /// <summary>
        /// The client's resource paths: a list ("Calendar", or "Calendar()" when it reads) and one
        /// item of a list ("Calendar(3)").
        /// </summary>
        Reply Dispatch(string method, HttpListenerRequest request)
        {
            string raw = request.RawUrl;
            int q = raw.IndexOf('?');
            string path = q < 0 ? raw : raw.Substring(0, q);
            if (!path.StartsWith(ServicePath + "/", StringComparison.Ordinal))
                throw new HttpError(404, "Resource not found for '" + path + "'.");
            string serviceRoot = "http://" + request.Url.Authority + ServicePath + "/";
            path = path.Substring(ServicePath.Length).Trim('/');

            string name = path;
            int? key = null;
            int paren = path.IndexOf('(');
            if (paren >= 0)
            {
                // Every entry links to navigation paths such as Calendar(3)/CreatedBy. Those paths
                // fail this check and get 400 here, while the real service follows them to the
                // user entry.
                if (!path.EndsWith(")", StringComparison.Ordinal)) throw new HttpError(400, "Bad segment '" + path + "'.");
                string keyText = path.Substring(paren + 1, path.Length - paren - 2);
                name = path.Substring(0, paren);
                if (keyText.Length > 0) key = int.Parse(keyText, NumberStyles.Integer, CultureInfo.InvariantCulture);
            }
            SiteList list;
            // $metadata and the service document (an empty path) have no entry in lists, so this
            // stub answers them with 404. The real service serves both.
            if (!lists.TryGetValue(name, out list))
                throw new HttpError(404, "Resource not found for the segment '" + name + "'.");

            // $filter is the only query option read here. $top, $skip, $orderby, $select and
            // $expand, which the real service applies, are ignored, so the feed comes back whole
            // and in stored order.
            if (key == null && method == "GET")
                return Feed(list, Filter(q < 0 ? string.Empty : raw.Substring(q + 1)), serviceRoot);
            if (key == null && method == "POST")
                return Insert(list, ReadEntry(request, list.Schema), serviceRoot);
            if (key != null && method == "MERGE")
            {
                var item = Single(list, key.Value, request);
                list.Update(item, ReadEntry(request, list.Schema));
                return new Reply { Status = 204, ETag = item.ETag };
            }
            if (key != null && method == "DELETE")
            {
                list.Delete(Single(list, key.Value, request));
                return new Reply { Status = 204 };
            }
            // Three requests that the real service serves end here with 405: a GET of one item
            // such as Calendar(3), a PUT, and a POST that tunnels MERGE or DELETE through the
            // X-HTTP-Method header.
            throw new HttpError(405, "Method '" + method + "' is not supported on '" + path + "'.");
        }

        /// <summary>The $filter option of the query string, or null.</summary>
        static string Filter(string query)
        {
            foreach (var part in query.Split('&'))
                if (part.StartsWith("$filter=", StringComparison.Ordinal))
                    return Uri.UnescapeDataString(part.Substring("$filter=".Length));
            return null;
        }

        static ListItem Single(SiteList list, int key, HttpListenerRequest request)
        {
            var item = list.Find(key);
            if (item == null) throw new HttpError(404, "Resource not found for the segment '" + list.Schema.EntitySet + "(" + key + ")'.");
            string ifMatch = request.Headers["If-Match"];
            // An If-Match of * is compared as plain text. It never equals a W/"n" ETag, so it gets
            // 412 here, whereas the real service treats * as matching any existing item.
            if (!string.IsNullOrEmpty(ifMatch) && ifMatch.Trim() != item.ETag)
                throw new HttpError(412, "The item has been changed since it was read (ETag " + item.ETag + ").");
            return item;
        }

        // ---- reading ---------------------------------------------------------------------

        static Reply Feed(SiteList list, string filter, string serviceRoot)
        {
            IEnumerable<ListItem> items = list.Items;
            if (filter != null && filter.Trim().Length > 0)
            {
                var condition = QueryExpression.ParseFilter(filter);
                items = items.Where(i => QueryExpression.IsTrue(condition.Evaluate(i, list.Schema))).ToList();
            }

            string entitySet = list.Schema.EntitySet;
            var feed = new XElement(Atom + "feed",
                new XAttribute(XNamespace.Xml + "base", serviceRoot),
                new XAttribute(XNamespace.Xmlns + "d", D.NamespaceName),
                new XAttribute(XNamespace.Xmlns + "m", M.NamespaceName),
                new XElement(Atom + "title", new XAttribute("type", "text"), entitySet),
                new XElement(Atom + "id", serviceRoot + entitySet),
                new XElement(Atom + "updated", AtomNow()),
                new XElement(Atom + "link", new XAttribute("rel", "self"), new XAttribute("title", entitySet), new XAttribute("href", entitySet)));
            foreach (var item in items) feed.Add(Entry(list.Schema, item, serviceRoot));
            return new Reply { ContentType = "application/atom+xml;charset=utf-8", Body = Bytes(new XDocument(feed)) };
        }

        static XElement Entry(ListSchema schema, ListItem item, string serviceRoot)
        {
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
            foreach (var navigation in ListSchema.UserLinks)
                entry.Add(new XElement(Atom + "link",
                    new XAttribute("rel", RelatedRel + navigation),
                    new XAttribute("type", "application/atom+xml;type=entry"),
                    new XAttribute("title", navigation),
                    new XAttribute("href", self + "/" + navigation)));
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

        // ---- writing ---------------------------------------------------------------------

        /// <summary>
        /// The columns of the Atom entry sent by the client (its content's m:properties, where it
        /// writes every property of the item class); null values stay in the result, so that MERGE
        /// clears those columns.
        /// </summary>
        static ListItem ReadEntry(HttpListenerRequest request, ListSchema schema)
        {
            XDocument doc;
            using (var reader = new StreamReader(request.InputStream, request.ContentEncoding ?? Encoding.UTF8))
            {
                string text = reader.ReadToEnd();
                if (text.Trim().Length == 0) throw new HttpError(400, "An Atom entry was expected in the request body.");
                doc = XDocument.Parse(text);
            }
            var properties = doc.Root.Element(Atom + "content")?.Element(M + "properties")
                ?? throw new HttpError(400, "An Atom entry with m:properties was expected in the request body.");
            var values = new ListItem();
            foreach (var element in properties.Elements())
            {
                var column = schema.Find(element.Name.LocalName);
                if (column == null) throw new HttpError(400, "The list has no column '" + element.Name.LocalName + "'.");
                bool isNull = (string)element.Attribute(M + "null") == "true";
                values[column.Name] = isNull ? null : column.Normalize(element.Value);
            }
            return values;
        }

        static Reply Insert(SiteList list, ListItem values, string serviceRoot)
        {
            var item = list.Add(values);
            var entry = Entry(list.Schema, item, serviceRoot);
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
    }
}
