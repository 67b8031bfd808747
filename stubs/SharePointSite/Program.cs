// Stand-in for the SharePoint team site that the EmployeeVacationsData data source reaches: a
// small listdata service (OData v2 over Atom) on 127.0.0.1 serving the site's Calendar and
// UserInformationList lists, kept in one XML file per list in a data folder.
//
//   mono SharePointSite.exe [port=8088] [data=FOLDER]
//
// Defaults come from SharePointSite.exe.config (appSettings Port and DataFolder); a relative
// DataFolder there is taken from the program's folder, a relative data= argument from the
// current directory. The EmployeeVacationsData connection string is then the site address
// http://127.0.0.1:<port>/ and the service is at http://127.0.0.1:<port>/_vti_bin/listdata.svc/.
using System;
using System.Configuration;
using System.Globalization;
using System.IO;
using System.Net;

namespace SharePointSite
{
    internal static class Program
    {
        const int DefaultPort = 8088;

        static int Main(string[] args)
        {
            int port = DefaultPort;
            string configuredPort = ConfigurationManager.AppSettings["Port"];
            if (!string.IsNullOrEmpty(configuredPort)) port = int.Parse(configuredPort, CultureInfo.InvariantCulture);
            string dataFolder = ConfigurationManager.AppSettings["DataFolder"];
            if (string.IsNullOrEmpty(dataFolder)) dataFolder = "SiteData";
            dataFolder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dataFolder);

            foreach (var arg in args)
            {
                string name = arg.TrimStart('-', '/'), value = null;
                int eq = name.IndexOfAny(new[] { '=', ':' });
                if (eq > 0) { value = name.Substring(eq + 1); name = name.Substring(0, eq); }
                switch (name.ToLowerInvariant())
                {
                    case "port" when value != null:
                        port = int.Parse(value, CultureInfo.InvariantCulture);
                        break;
                    case "data" when value != null:
                        dataFolder = Path.GetFullPath(value);
                        break;
                    default:
                        Console.Error.WriteLine("usage: SharePointSite.exe [port=N] [data=FOLDER]");
                        return 2;
                }
            }

            var service = new ListDataService(dataFolder);
            var listener = new HttpListener();
            string prefix = "http://127.0.0.1:" + port.ToString(CultureInfo.InvariantCulture) + "/";
            listener.Prefixes.Add(prefix);
            try
            {
                listener.Start();
            }
            catch (Exception e)
            {
                Console.Error.WriteLine("cannot listen on " + prefix + ": " + e.Message);
                return 1;
            }
            Console.WriteLine("Team site stand-in listening on " + prefix + " (service " + prefix.TrimEnd('/') + ListDataService.ServicePath + "/), data in " + dataFolder);
            while (listener.IsListening)
            {
                HttpListenerContext context;
                try
                {
                    context = listener.GetContext();
                }
                catch (HttpListenerException)
                {
                    break;
                }
                service.Handle(context);
            }
            return 0;
        }
    }
}
