// Stand-in for the application framework's client runtime: the client application, its details
// (the Show methods of its menu, the commands over them, the screens it has open), and the
// interfaces through which the shell drives it. A Show method runs only when its CanRun allows.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using Microsoft.LightSwitch.Client;
using Microsoft.LightSwitch.Details.Client;
using Microsoft.LightSwitch.Details.Framework;
using Microsoft.LightSwitch.Details.Framework.Base;
using Microsoft.LightSwitch.Details.Framework.Client;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Model;
using Microsoft.LightSwitch.Security;

namespace Microsoft.LightSwitch.Client
{
    /// <summary>The running client application.</summary>
    public interface IClientApplication : IModule
    {
        IUser User { get; }
        IClientApplicationDetails Details { get; }
        void ShowDefaultScreen(IEntityObject entity);
    }

    /// <summary>A screen of the client application.</summary>
    public interface IScreenObject
    {
        /// <summary>The screen's identifier, "Module:ScreenName".</summary>
        string Name { get; }
        string DisplayName { get; }
        IScreenDetails Details { get; }
        void Save();
        void Close(bool promptUserToSave);
    }
}

namespace Microsoft.LightSwitch.Details.Client
{
    /// <summary>The details of the client application: its Show methods and its open screens.</summary>
    public interface IClientApplicationDetails
    {
        /// <summary>Runs a Show method when its CanRun allows; otherwise throws what CanRun gives.</summary>
        void InvokeMethod(IApplicationMethod method, params object[] args);
        IScreenObject CreateScreen(string screenName, params object[] args);
        IEnumerable<IApplicationMethod> GetMethods();
        IEnumerable<IScreenObject> ActiveScreens { get; }
    }

    /// <summary>A method of the client application (a Show method of its menu).</summary>
    public interface IApplicationMethod
    {
        string Name { get; }
        bool CanInvoke(params object[] args);
    }

    internal interface IInvocableMethod : IApplicationMethod
    {
        Exception Refusal(ReadOnlyCollection<object> args);
        void Invoke(ReadOnlyCollection<object> args);
    }

    /// <summary>What the open screens need of the application that shows them.</summary>
    internal interface IScreenHost
    {
        void Closed(IScreenObject screen);
    }
}

namespace Microsoft.LightSwitch.Details.Framework.Base
{
    /// <summary>The details of an application object.</summary>
    public abstract class ApplicationDetails<TApplication, TDetails>
        where TApplication : ObjectWithDetails<TApplication, TDetails>
        where TDetails : ApplicationDetails<TApplication, TDetails>, new()
    {
        internal TApplication application;

        public TApplication Application => application;

        /// <summary>Called by the application's constructor: joins it to its details and runs its Initialized (and LoggedIn) code.</summary>
        public static void Initialize(TApplication application)
        {
            var d = new TDetails { application = application };
            application.details = d;
            EntryRegistry<TDetails>.Ensure();
            var entry = EntryRegistry<TDetails>.ClassEntry as Entry;
            entry?.Initialized?.Invoke(application);
            if (SignIn.User != null) entry?.LoggedIn?.Invoke(application);
        }

        /// <summary>The application-level entry of a DetailsClass.</summary>
        public abstract class Entry
        {
            protected Entry(Action<TApplication> initialized, Action<TApplication> loggedIn)
            {
                Initialized = initialized; LoggedIn = loggedIn;
                EntryRegistry<TDetails>.ClassEntry = this;
            }
            internal Action<TApplication> Initialized { get; }
            internal Action<TApplication> LoggedIn { get; }
        }
    }
}

namespace Microsoft.LightSwitch.Details.Framework
{
    /// <summary>A method of the application (a Show method); runs when its CanInvoke gives no refusal.</summary>
    public sealed class ApplicationMethod<TApplication, TDetails> : IInvocableMethod
        where TApplication : ObjectWithDetails<TApplication, TDetails>
        where TDetails : ApplicationDetails<TApplication, TDetails>, new()
    {
        readonly TDetails details;
        readonly Entry entry;

        internal ApplicationMethod(TDetails details, Entry entry) { this.details = details; this.entry = entry; }

        public string Name => entry.Name;

        /// <summary>A prepared call of this method (what the menu command runs).</summary>
        public IExecutable CreateInvocation(params object[] args) => new Invocation(this, new ReadOnlyCollection<object>(args ?? new object[0]));

        Exception IInvocableMethod.Refusal(ReadOnlyCollection<object> args)
            => entry.CanInvoke?.Invoke(details, args, new UnauthorizedAccessException("You do not have permission to run " + Name + "."));

        void IInvocableMethod.Invoke(ReadOnlyCollection<object> args) => entry.InvokeMethod(details, args);

        bool IApplicationMethod.CanInvoke(params object[] args)
            => ((IInvocableMethod)this).Refusal(new ReadOnlyCollection<object>(args ?? new object[0])) == null;

        public override string ToString() => Name;

        sealed class Invocation : IExecutable
        {
            readonly ApplicationMethod<TApplication, TDetails> method;
            readonly ReadOnlyCollection<object> args;
            public Invocation(ApplicationMethod<TApplication, TDetails> method, ReadOnlyCollection<object> args) { this.method = method; this.args = args; }
            public bool CanExecute => ((IInvocableMethod)method).Refusal(args) == null;
            public void Execute() => ApplicationMethods.Invoke(method, args);
        }

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub, Func<TDetails, ReadOnlyCollection<object>, Exception, Exception> canInvoke,
                Action<TDetails, ReadOnlyCollection<object>> invokeMethod) : base(name, stub)
            {
                CanInvoke = canInvoke; InvokeMethod = invokeMethod;
            }
            internal Func<TDetails, ReadOnlyCollection<object>, Exception, Exception> CanInvoke { get; }
            internal Action<TDetails, ReadOnlyCollection<object>> InvokeMethod { get; }
            internal ApplicationMethod<TApplication, TDetails> For(TDetails d)
                => (ApplicationMethod<TApplication, TDetails>)GetItem(d, () => new ApplicationMethod<TApplication, TDetails>(d, this));
        }
    }

    /// <summary>A command of the application's menu; it runs the executable object its entry makes.</summary>
    public sealed class ApplicationCommand<TApplication, TDetails> : IExecutable
        where TApplication : ObjectWithDetails<TApplication, TDetails>
        where TDetails : ApplicationDetails<TApplication, TDetails>, new()
    {
        readonly TDetails details;
        readonly Entry entry;

        internal ApplicationCommand(TDetails details, Entry entry) { this.details = details; this.entry = entry; }

        IExecutable Executable => entry.CreateExecutableObject(details);
        public bool CanExecute => Executable.CanExecute;
        public void Execute() => Executable.Execute();
        public override string ToString() => entry.Name;

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub, Func<TDetails, IExecutable> createExecutableObject) : base(name, stub)
            {
                CreateExecutableObject = createExecutableObject;
            }
            internal Func<TDetails, IExecutable> CreateExecutableObject { get; }
            internal ApplicationCommand<TApplication, TDetails> For(TDetails d)
                => (ApplicationCommand<TApplication, TDetails>)GetItem(d, () => new ApplicationCommand<TApplication, TDetails>(d, this));
        }
    }

    internal static class ApplicationMethods
    {
        /// <summary>Runs a method when its CanInvoke allows; otherwise throws the refusal.</summary>
        internal static void Invoke(IApplicationMethod method, ReadOnlyCollection<object> args)
        {
            if (!(method is IInvocableMethod m)) throw new ArgumentException("Not a method of this application.", nameof(method));
            var refusal = m.Refusal(args);
            if (refusal != null) throw refusal;
            m.Invoke(args);
        }
    }
}

namespace Microsoft.LightSwitch.Details.Framework.Client
{
    /// <summary>The details of the client application: its methods and commands, and the screens it shows.</summary>
    public abstract class ClientApplicationDetails<TApplication, TDetails> : ApplicationDetails<TApplication, TDetails>, IClientApplicationDetails, IScreenHost
        where TApplication : global::Microsoft.LightSwitch.Framework.Client.ClientApplication<TApplication, TDetails>
        where TDetails : ClientApplicationDetails<TApplication, TDetails>, new()
    {
        readonly List<KeyValuePair<IScreenObject, object[]>> screens = new List<KeyValuePair<IScreenObject, object[]>>();

        /// <summary>Shows a screen: one already open with the same arguments is activated, else a new one is created and run.</summary>
        public void ShowScreen(string screenId, Func<IScreenObject> createScreen, ReadOnlyCollection<object> args)
        {
            var a = args?.ToArray() ?? new object[0];
            KeyValuePair<IScreenObject, object[]> open;
            lock (screens) open = screens.FirstOrDefault(s => s.Key.Name == screenId && s.Value.SequenceEqual(a));
            if (open.Key != null)
            {
                lock (screens) { screens.Remove(open); screens.Add(open); }
                (open.Key as IRunnableScreen)?.Activate();
                return;
            }
            var screen = createScreen();
            lock (screens) screens.Add(new KeyValuePair<IScreenObject, object[]>(screen, a));
            try { (screen as IRunnableScreen)?.Run(); }
            catch { ((IScreenHost)this).Closed(screen); throw; }
        }

        /// <summary>Creates (without showing) the screen of the given name.</summary>
        protected virtual IScreenObject CreateScreen(string screenName, params object[] args)
            => throw new ArgumentException("The application has no screen named " + screenName + ".", nameof(screenName));

        internal void ShowDefaultScreen(IEntityObject entity)
        {
            var screen = new DefaultScreen(entity, this);
            lock (screens) screens.Add(new KeyValuePair<IScreenObject, object[]>(screen, new object[] { entity }));
        }

        void IClientApplicationDetails.InvokeMethod(IApplicationMethod method, params object[] args)
            => ApplicationMethods.Invoke(method, new ReadOnlyCollection<object>(args ?? new object[0]));

        IScreenObject IClientApplicationDetails.CreateScreen(string screenName, params object[] args) => CreateScreen(screenName, args);

        IEnumerable<IApplicationMethod> IClientApplicationDetails.GetMethods()
        {
            EntryRegistry<TDetails>.Ensure();
            return EntryRegistry<TDetails>.Entries.OfType<ApplicationMethod<TApplication, TDetails>.Entry>().Select(e => e.For((TDetails)this)).ToList();
        }

        IEnumerable<IScreenObject> IClientApplicationDetails.ActiveScreens { get { lock (screens) return screens.Select(s => s.Key).ToList(); } }

        void IScreenHost.Closed(IScreenObject screen)
        {
            lock (screens) screens.RemoveAll(s => s.Key == screen);
        }

        public new class Entry : ApplicationDetails<TApplication, TDetails>.Entry
        {
            public Entry(Action<TApplication> initialized, Action<TApplication> loggedIn) : base(initialized, loggedIn) { }
        }
    }

    public abstract class ClientApplicationDetails<TApplication, TDetails, TPropertySet, TCommandSet, TMethodSet> : ClientApplicationDetails<TApplication, TDetails>
        where TApplication : global::Microsoft.LightSwitch.Framework.Client.ClientApplication<TApplication, TDetails>
        where TDetails : ClientApplicationDetails<TApplication, TDetails>, new()
        where TPropertySet : ClientApplicationPropertySet<TApplication, TDetails>, new()
        where TCommandSet : ClientApplicationCommandSet<TApplication, TDetails>, new()
        where TMethodSet : ClientApplicationMethodSet<TApplication, TDetails>, new()
    {
        TPropertySet properties;
        TCommandSet commands;
        TMethodSet methods;
        public TPropertySet Properties => properties ?? (properties = new TPropertySet { details = (TDetails)(object)this });
        public TCommandSet Commands => commands ?? (commands = new TCommandSet { details = (TDetails)(object)this });
        public TMethodSet Methods => methods ?? (methods = new TMethodSet { details = (TDetails)(object)this });
    }

    public abstract class ClientApplicationPropertySet<TApplication, TDetails>
        where TApplication : global::Microsoft.LightSwitch.Framework.Client.ClientApplication<TApplication, TDetails>
        where TDetails : ClientApplicationDetails<TApplication, TDetails>, new()
    {
        internal TDetails details;
    }

    public abstract class ClientApplicationCommandSet<TApplication, TDetails>
        where TApplication : global::Microsoft.LightSwitch.Framework.Client.ClientApplication<TApplication, TDetails>
        where TDetails : ClientApplicationDetails<TApplication, TDetails>, new()
    {
        internal TDetails details;
        protected object GetItem(object entry) => (entry as ApplicationCommand<TApplication, TDetails>.Entry)?.For(details);
    }

    public abstract class ClientApplicationMethodSet<TApplication, TDetails>
        where TApplication : global::Microsoft.LightSwitch.Framework.Client.ClientApplication<TApplication, TDetails>
        where TDetails : ClientApplicationDetails<TApplication, TDetails>, new()
    {
        internal TDetails details;
        protected object GetItem(object entry) => (entry as ApplicationMethod<TApplication, TDetails>.Entry)?.For(details);
    }
}

namespace Microsoft.LightSwitch.Framework.Client
{
    /// <summary>The client application object; the one made last is Current.</summary>
    public abstract class ClientApplication<TApplication, TDetails> : ObjectWithDetails<TApplication, TDetails>, IClientApplication
        where TApplication : ClientApplication<TApplication, TDetails>
        where TDetails : ClientApplicationDetails<TApplication, TDetails>, new()
    {
        static TApplication current;

        protected ClientApplication(IApplicationDefinition applicationDefinition)
        {
            ApplicationDefinition = applicationDefinition;
            current = (TApplication)this;
            ApplicationProvider.Client = this;
        }

        internal IApplicationDefinition ApplicationDefinition { get; }

        public static TApplication Current => current;

        /// <summary>The signed-in user.</summary>
        public IUser User => SignIn.User;

        /// <summary>Shows the entity in a screen of its own.</summary>
        public void ShowDefaultScreen(IEntityObject entity)
        {
            if (entity == null) throw new ArgumentNullException(nameof(entity));
            details.ShowDefaultScreen(entity);
        }

        IClientApplicationDetails IClientApplication.Details => details;
    }

    /// <summary>The client application of a DataWorkspace type: each screen gets a new DataWorkspace.</summary>
    public abstract class ClientApplication<TApplication, TDetails, TDataWorkspace> : ClientApplication<TApplication, TDetails>, IApplication<TDataWorkspace>
        where TApplication : ClientApplication<TApplication, TDetails>
        where TDetails : ClientApplicationDetails<TApplication, TDetails>, new()
        where TDataWorkspace : class, IDataWorkspace, new()
    {
        protected ClientApplication(IApplicationDefinition applicationDefinition) : base(applicationDefinition) { }

        public TDataWorkspace CreateDataWorkspace() => new TDataWorkspace();
    }
}
