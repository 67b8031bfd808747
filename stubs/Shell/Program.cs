// Stand-in for the application framework's desktop shell, in text. It composes the application's
// server and client parts with MEF (the model read by their own loaders), signs in the user named
// on the command line (users and permissions from users.txt beside it, standing in for the
// sign-in service), creates the client application, lists the Show commands the user may run and
// opens screens through them, printing their properties and collections. Commands come one a line
// from standard input, so a script can drive it; "help" lists them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using Microsoft.LightSwitch;
using Microsoft.LightSwitch.Client;
using Microsoft.LightSwitch.Details;
using Microsoft.LightSwitch.Details.Client;
using Microsoft.LightSwitch.Framework.Client;
using Microsoft.LightSwitch.Runtime;
using Microsoft.LightSwitch.Security;

namespace Shell
{
    internal static class Program
    {
        const string Help = @"Commands:
  screens                    the screens you may open
  open SCREEN [ARGUMENT...]  opens a screen (open CustomerDetail 1)
  show                       prints the current screen again
  select COLLECTION ROW      selects a row of a collection (rows count from 1)
  set NAME VALUE             sets a screen value, or a value of the selected entity
  set ITEM.NAME VALUE        sets a value of a screen's entity or of a collection's selected row
                             (a reference takes the key of the entity it refers to; no value clears)
  add [COLLECTION]           adds a row to a collection
  delete [COLLECTION]        deletes the selected row of a collection
  save                       saves the screen's changes
  close                      closes the screen
  help                       this list
  quit                       leaves the shell";

        static IClientApplication application;
        static string focus;

        static int Main(string[] args)
        {
            if (args.Length != 1) { Console.Error.WriteLine("usage: Shell.exe USER"); return 2; }
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory;
            var granted = File.ReadAllLines("users.txt").Select(l => l.Split((char[])null, StringSplitOptions.RemoveEmptyEntries))
                .FirstOrDefault(w => w.Length > 0 && !w[0].StartsWith("#") && w[0] == args[0]);
            if (granted == null) { Console.Error.WriteLine("Unknown user " + args[0] + "."); return 1; }

            ServerHost.Start(Load("Application.ServerGenerated", "LightSwitchApplication.Server", "LightSwitchApplication.Common"));
            var permissions = granted.Skip(1).ToList();
            SignIn.As(args[0], permissions.Contains("*") ? ApplicationPermissions.AllPermissions : (IEnumerable<string>)permissions);
            application = ClientHost.Start(Load("LightSwitchApplication.ClientGenerated", "LightSwitchApplication.Client", "LightSwitchApplication.Common"));
            Console.WriteLine("Signed in as " + application.User.Name + ". Type help for the commands.");
            ListScreens();

            while (true)
            {
                Console.Write((Current?.DisplayName ?? "") + "> ");
                var line = Console.ReadLine();
                if (line == null) { Console.WriteLine(); return 0; }
                if (Console.IsInputRedirected) Console.WriteLine(line);
                var words = line.Trim().Split(new[] { ' ' }, 2);
                if (words[0] == "quit") return 0;
                try { Run(words[0], words.Length > 1 ? words[1].Trim() : ""); }
                catch (Exception e) { Report(e is TargetInvocationException t ? t.InnerException : e); }
            }
        }

        static Assembly[] Load(params string[] names) => names.Select(Assembly.Load).ToArray();

        static IScreenObject Current => application.Details.ActiveScreens.LastOrDefault();

        static void Run(string command, string rest)
        {
            var screen = Current;
            switch (command)
            {
                case "": return;
                case "help": Console.WriteLine(Help); return;
                case "screens": ListScreens(); return;
                case "open": Open(rest.Split((char[])null, StringSplitOptions.RemoveEmptyEntries)); break;
                case "show": break;
                case "select":
                    var parts = rest.Split(' ');
                    var rows = Collection(screen, parts[0]);
                    rows.SelectedItem = rows.Cast<object>().ElementAtOrDefault(int.Parse(parts.Last()) - 1) ?? throw new ArgumentException(parts[0] + " has no row " + parts.Last() + ".");
                    break;
                case "set": Console.WriteLine(Set(screen, rest)); return;
                case "add": Collection(screen, rest).AddNew(); break;
                case "delete": Collection(screen, rest).DeleteSelected(); break;
                case "save":
                    var notes = Shown(Need(screen)).Where(e => e.Details.EntityState == EntityState.Added || e.Details.EntityState == EntityState.Modified)
                        .SelectMany(e => e.Details.ValidationResults).ToList();
                    screen.Save();
                    Console.WriteLine("Saved.");
                    foreach (var r in notes) Console.WriteLine("  " + r);
                    break;
                case "close":
                    var workspace = Need(screen).Details.DataWorkspace;
                    // The user is only asked whether to discard the changes, and the screen is
                    // closed without saving. The LightSwitch desktop shell, by contrast, also
                    // offers to save the changes before it closes the screen.
                    if (workspace != null && workspace.Details.HasChanges && !Ask("The screen has unsaved changes. Discard them? (yes/no)")) return;
                    screen.Close(false);
                    break;
                default: Console.WriteLine("Unknown command " + command + ". Type help for the commands."); return;
            }
            Print(Current);
        }

        static IScreenObject Need(IScreenObject screen) => screen ?? throw new InvalidOperationException("No screen is open.");

        static bool Ask(string question)
        {
            Console.Write(question + " ");
            var answer = Console.ReadLine();
            if (Console.IsInputRedirected) Console.WriteLine(answer);
            return answer?.Trim().StartsWith("y", StringComparison.OrdinalIgnoreCase) == true;
        }

        // ---- the application's menu ----

        static void ListScreens()
        {
            Console.WriteLine("Screens you may open:");
            // Lists every Show method that CanInvoke allows, screens with parameters included, and
            // names each parameter in upper case. The LightSwitch desktop shell instead builds its
            // menu from the navigation groups of the application model, which hold no screen that
            // needs parameters.
            foreach (var m in application.Details.GetMethods().Where(m => m.Name.StartsWith("Show") && m.CanInvoke()))
            {
                var parameters = application.GetType().GetMethod(m.Name).GetParameters();
                Console.WriteLine("  " + m.Name.Substring(4) + string.Concat(parameters.Select(p => " " + p.Name.ToUpperInvariant())));
            }
        }

        /// <summary>Runs the application's Show method of the screen (it refuses when its CanRun does).</summary>
        static void Open(string[] words)
        {
            var show = words.Length == 0 ? null : application.GetType().GetMethod("Show" + words[0], BindingFlags.Public | BindingFlags.Instance | BindingFlags.IgnoreCase);
            if (show == null) throw new ArgumentException("No screen named " + words.FirstOrDefault() + ". Type screens for the list.");
            var parameters = show.GetParameters();
            if (words.Length - 1 != parameters.Length) throw new ArgumentException(show.Name.Substring(4) + " takes " + parameters.Length + " argument(s).");
            focus = null;
            show.Invoke(application, parameters.Select((p, i) => Convert(words[i + 1], p.ParameterType)).ToArray());
        }

        // ---- values ----

        static IVisualCollection Collection(IScreenObject screen, string name)
        {
            var collections = Need(screen).Details.GetProperties().Where(p => p.Value is IVisualCollection).ToList();
            var property = name.Length == 0 ? collections.FirstOrDefault(p => p.Name == focus) ?? collections.FirstOrDefault()
                : collections.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));
            if (property == null) throw new ArgumentException(screen.DisplayName + " has no collection " + name + ".");
            focus = property.Name;
            return (IVisualCollection)property.Value;
        }

        static string Set(IScreenObject screen, string rest)
        {
            var words = rest.Split(new[] { ' ' }, 2);
            var name = words[0];
            var text = words.Length > 1 ? words[1] : "";
            var properties = Need(screen).Details.GetProperties().ToList();
            var dot = name.IndexOf('.');
            IEntityObject entity;
            if (dot > 0)
            {
                var owner = properties.FirstOrDefault(p => string.Equals(p.Name, name.Substring(0, dot), StringComparison.OrdinalIgnoreCase))
                            ?? throw new ArgumentException(screen.DisplayName + " has no " + name.Substring(0, dot) + ".");
                entity = owner.Value is IVisualCollection c ? (IEntityObject)c.SelectedItem : owner.Value as IEntityObject;
                name = name.Substring(dot + 1);
            }
            else
            {
                var local = properties.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase) && !p.IsReadOnly && !typeof(IEntityObject).IsAssignableFrom(p.PropertyType));
                if (local != null) { local.Value = Convert(text, local.PropertyType); return local.Name + " = " + Text(local.Value); }
                entity = properties.Where(p => p.Name == focus).Select(p => ((IVisualCollection)p.Value).SelectedItem).FirstOrDefault() as IEntityObject
                         ?? properties.Select(p => p.Value).OfType<IEntityObject>().FirstOrDefault()
                         ?? properties.Select(p => p.Value).OfType<IVisualCollection>().Select(c => c.SelectedItem).FirstOrDefault() as IEntityObject;
            }
            if (entity == null) throw new InvalidOperationException("No entity is selected.");
            var property = entity.Details.GetProperties().FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
                           ?? throw new ArgumentException(entity.GetType().Name + " has no property " + name + ".");
            if (property.IsReadOnly) throw new InvalidOperationException(property.Name + " is read-only.");
            if (property is IEntityStorageProperty storage) storage.Value = Convert(text, property.PropertyType);
            else entity.GetType().GetProperty(property.Name).SetValue(entity, text.Length == 0 ? null : Find(screen, property.PropertyType, text), null);
            return property.Name + " = " + Text(property.Value);
        }

        /// <summary>The entity of the given type and key, through its entity set's SingleOrDefault query in the screen's DataWorkspace.</summary>
        static object Find(IScreenObject screen, Type type, string key)
        {
            var workspace = screen.Details.DataWorkspace;
            foreach (var service in workspace.GetType().GetProperties().Where(p => typeof(IDataService).IsAssignableFrom(p.PropertyType)))
            {
                var set = service.PropertyType.GetProperties().FirstOrDefault(p => p.PropertyType.IsGenericType && p.PropertyType.GetGenericArguments()[0] == type);
                if (set == null) continue;
                var single = service.PropertyType.GetMethod(set.Name + "_SingleOrDefault");
                var found = single.Invoke(service.GetValue(workspace, null), new[] { Convert(key, single.GetParameters()[0].ParameterType) });
                return found ?? throw new ArgumentException("No " + type.Name + " has the key " + key + ".");
            }
            throw new ArgumentException("The screen's data has no " + type.Name + ".");
        }

        static object Convert(string text, Type type)
        {
            var t = Nullable.GetUnderlyingType(type) ?? type;
            if (text.Length == 0) return null;
            // Typed text is parsed with the invariant culture, whatever the user's culture. In the
            // desktop shell, values are entered through controls that follow the user's culture.
            return t == typeof(string) ? text : System.Convert.ChangeType(text, t, CultureInfo.InvariantCulture);
        }

        // ---- printing ----

        static void Print(IScreenObject screen)
        {
            if (screen == null) { Console.WriteLine("No screen is open."); return; }
            Console.WriteLine(Environment.NewLine + "== " + screen.DisplayName + " ==");
            foreach (var p in screen.Details.GetProperties())
            {
                object value;
                try { value = p.Value; }
                catch (Exception e) { Console.WriteLine(p.Name + ": " + e.Message); continue; }
                if (value is IVisualCollection rows)
                {
                    Console.WriteLine(p.Name + " (" + rows.Count + (rows.LoadError == null ? "" : ", failed: " + rows.LoadError.Message) + "):");
                    var n = 0;
                    foreach (IEntityObject row in rows)
                        Console.WriteLine((++n).ToString().PadLeft(4) + (row == rows.SelectedItem ? "* " : "  ") + string.Join("  ", Values(row).Where(v => !v.EndsWith("="))));
                }
                else if (value is IEntityObject entity)
                {
                    Console.WriteLine(p.Name + ":");
                    foreach (var v in Values(entity)) Console.WriteLine("    " + v);
                }
                else Console.WriteLine(p.Name + " = " + Text(value));
            }
        }

        /// <summary>The entities the screen shows: its entity values and its collections' rows.</summary>
        static IEnumerable<IEntityObject> Shown(IScreenObject screen)
            => screen.Details.GetProperties().Select(p => p.Value).SelectMany(v => v is IVisualCollection c ? c.Cast<IEntityObject>() : v is IEntityObject e ? new[] { e } : new IEntityObject[0]).ToList();

        static IEnumerable<string> Values(IEntityObject entity)
        {
            foreach (var p in entity.Details.GetProperties())
            {
                if (typeof(IEnumerable).IsAssignableFrom(p.PropertyType) && p.PropertyType != typeof(string)) continue;
                string text;
                try { text = Text(p.Value); }
                catch (Exception e) { text = "(" + e.Message + ")"; }
                yield return p.Name + "=" + text;
            }
        }

        /// <summary>
        /// Dates print as yyyy-MM-dd, adding HH:mm when the time of day is not midnight. Other
        /// values print in the invariant culture, and byte arrays print only their length. The
        /// desktop shell's controls instead show these values in the user's culture.
        /// </summary>
        static string Text(object value)
            => value is byte[] b ? "(" + b.Length + " bytes)"
               : value is DateTime d ? d.ToString(d.TimeOfDay == TimeSpan.Zero ? "yyyy-MM-dd" : "yyyy-MM-dd HH:mm", CultureInfo.InvariantCulture)
               : System.Convert.ToString(value, CultureInfo.InvariantCulture);

        static void Report(Exception e)
        {
            var results = (e as ValidationException)?.ValidationResults;
            if (results == null || results.Count == 0) { Console.WriteLine(e.Message); return; }
            Console.WriteLine("Not saved:");
            foreach (var r in results) Console.WriteLine("  " + r);
        }
    }
}
