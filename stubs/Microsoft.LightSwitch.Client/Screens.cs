// Stand-in for the application framework's client runtime: screens. A screen keeps its values in
// the property objects its generated DetailsClass declares entries for (collections and references
// loaded from queries, local values), runs in a DataWorkspace of its own, and runs the entries of
// its class in the framework's order: InitializeDataWorkspace, Created, (queries load), Activated;
// Saving, Saved or SaveError; Closing. Selecting an item, or setting a local value, makes the
// queries that depend on it run again; a row added to a collection that lists an entity's
// navigation property belongs to that entity. Screen code runs with the screen's DataWorkspace as
// the ambient one, so a New entity joins it.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Linq;
using Microsoft.LightSwitch.Client;
using Microsoft.LightSwitch.Details.Client;
using Microsoft.LightSwitch.Details.Framework.Base;
using Microsoft.LightSwitch.Details.Framework.Client;
using Microsoft.LightSwitch.Framework;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Framework.Client;
using Microsoft.LightSwitch.Runtime;

namespace Microsoft.LightSwitch.Details.Client
{
    /// <summary>The details of a screen: its DataWorkspace, its properties and their validation.</summary>
    public interface IScreenDetails
    {
        IDataWorkspace DataWorkspace { get; }
        IScreenObject Screen { get; }
        IEnumerable<IScreenProperty> GetProperties();
        ValidationResults ValidationResults { get; }
    }

    /// <summary>A property of a screen: a collection, a reference or a local value.</summary>
    public interface IScreenProperty
    {
        string Name { get; }
        Type PropertyType { get; }
        /// <summary>The value; only a local value that is not read-only can be set.</summary>
        object Value { get; set; }
        bool IsReadOnly { get; }
    }

    internal interface IRunnableScreen
    {
        void Run();
        void Activate();
    }
}

namespace Microsoft.LightSwitch.Framework.Client
{
    /// <summary>A screen object: its generated class passes its identifier and then calls ScreenDetails.Initialize.</summary>
    public abstract class ScreenObject<TScreen, TDetails> : ObjectWithDetails<TScreen, TDetails>, IScreenObject, IRunnableScreen
        where TScreen : ScreenObject<TScreen, TDetails>
        where TDetails : ScreenDetails<TScreen, TDetails>, new()
    {
        protected ScreenObject(string screenId)
        {
            Name = screenId ?? throw new ArgumentNullException(nameof(screenId));
            DisplayName = screenId.Substring(screenId.LastIndexOf(':') + 1);
            details = new TDetails { screen = (TScreen)this };
        }

        public string Name { get; }
        public string DisplayName { get; private set; }

        /// <summary>Names the screen after the entity it shows.</summary>
        public void SetDisplayNameFromEntity(IEntityObject entity)
        {
            if (entity != null) DisplayName = entity.ToString();
        }

        /// <summary>Saves the changes of the screen's DataWorkspace.</summary>
        public void Save() => details.Save();

        /// <summary>Closes the screen (its Closing code may cancel). Unsaved changes go with its DataWorkspace; the shell asks before.</summary>
        public void Close(bool promptUserToSave) => details.Close(promptUserToSave);

        IScreenDetails IScreenObject.Details => details;
        void IRunnableScreen.Run() => details.Run();
        void IRunnableScreen.Activate() => details.Activate();

        public override string ToString() => DisplayName;
    }

    /// <summary>What the shell does with a screen collection.</summary>
    public interface IVisualCollection : IEnumerable
    {
        object SelectedItem { get; set; }
        int Count { get; }
        /// <summary>Why the collection's query failed, if it did.</summary>
        Exception LoadError { get; }
        IEntityObject AddNew();
        void DeleteSelected();
        void Refresh();
    }

    internal interface ICollectionSource<T>
    {
        List<T> Items { get; }
        T Selected { get; set; }
        Exception LoadError { get; }
        T AddNew();
        void DeleteSelected();
        void Refresh();
    }

    /// <summary>The entities a screen collection shows, and the one selected.</summary>
    public sealed class VisualCollection<T> : IVisualCollection, IEnumerable<T> where T : class, IEntityObject
    {
        readonly ICollectionSource<T> source;

        internal VisualCollection(ICollectionSource<T> source) { this.source = source; }

        public T SelectedItem
        {
            get => source.Selected;
            set => source.Selected = value;
        }

        public IEnumerator<T> GetEnumerator() => source.Items.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();

        object IVisualCollection.SelectedItem { get => SelectedItem; set => SelectedItem = (T)value; }
        int IVisualCollection.Count => source.Items.Count;
        Exception IVisualCollection.LoadError => source.LoadError;
        IEntityObject IVisualCollection.AddNew() => source.AddNew();
        void IVisualCollection.DeleteSelected() => source.DeleteSelected();
        void IVisualCollection.Refresh() => source.Refresh();
    }

    /// <summary>Collects the results of a screen property's rules.</summary>
    public sealed class ScreenValidationResultsBuilder : ValidationResultsBuilder
    {
        internal ScreenValidationResultsBuilder(object screen, string propertyName) { Target = screen; PropertyName = propertyName; }
    }
}

namespace Microsoft.LightSwitch.Details.Framework.Client
{
    internal interface IScreenPropertyCore : IScreenProperty
    {
        /// <summary>True for a collection or a reference: its value comes from a query.</summary>
        bool IsQuery { get; }
        void EnsureLoaded();
        void Invalidate();
        void Validate(List<ValidationResult> into);
    }

    internal interface IScreenMemberEntry<TDetails>
    {
        IScreenPropertyCore For(TDetails details);
    }

    /// <summary>The details of one screen type: its entries, values, DataWorkspace and lifecycle.</summary>
    public abstract class ScreenDetails<TScreen, TDetails> : IScreenDetails
        where TScreen : ScreenObject<TScreen, TDetails>
        where TDetails : ScreenDetails<TScreen, TDetails>, new()
    {
        internal TScreen screen;
        IDataWorkspace workspace;
        readonly List<IDataService> saveChangesTo = new List<IDataService>();

        public TScreen Screen => screen;

        /// <summary>Called by the screen's constructor once its values are set.</summary>
        public static void Initialize(TScreen screen)
        {
            if (screen == null) throw new ArgumentNullException(nameof(screen));
            EntryRegistry<TDetails>.Ensure();
        }

        internal static Entry ClassEntry
        {
            get { EntryRegistry<TDetails>.Ensure(); return EntryRegistry<TDetails>.ClassEntry as Entry; }
        }

        // ---- values used by the generated properties ----

        public static VisualCollection<T> GetValue<T>(TScreen screen, ScreenCollectionProperty<TScreen, TDetails, T>.Entry entry) where T : class, IEntityObject
            => entry.PropertyFor(screen.Details).Value;

        public static T GetValue<T>(TScreen screen, ScreenReferenceProperty<TScreen, TDetails, T>.Entry entry) where T : class, IEntityObject
            => entry.PropertyFor(screen.Details).Value;

        public static T GetValue<T>(TScreen screen, ScreenLocalProperty<TScreen, TDetails, T>.Entry entry)
            => entry.PropertyFor(screen.Details).Value;

        public static void SetValue<T>(TScreen screen, ScreenLocalProperty<TScreen, TDetails, T>.Entry entry, T value)
            => entry.PropertyFor(screen.Details).Value = value;

        // ---- DataWorkspace ----

        internal IDataWorkspace Workspace => workspace ?? (workspace = NewWorkspace());

        static IDataWorkspace NewWorkspace()
            => (ApplicationProvider.Client as IApplication<IDataWorkspace>)?.CreateDataWorkspace()
               ?? throw new InvalidOperationException("No client application is running to give the screen a DataWorkspace.");

        /// <summary>Runs what follows with the screen's DataWorkspace as the ambient one.</summary>
        internal IDisposable Scope() => Host.UseWorkspace(Workspace);

        /// <summary>As Scope, but only once the screen has its DataWorkspace (values set in its constructor need none).</summary>
        internal IDisposable ScopeIfAny() => workspace == null ? null : Host.UseWorkspace(workspace);

        IDataWorkspace IScreenDetails.DataWorkspace => Workspace;
        IScreenObject IScreenDetails.Screen => screen;

        // ---- properties ----

        internal List<IScreenPropertyCore> ScreenProperties()
        {
            EntryRegistry<TDetails>.Ensure();
            return EntryRegistry<TDetails>.Entries.OfType<IScreenMemberEntry<TDetails>>().Select(e => e.For((TDetails)this)).ToList();
        }

        IEnumerable<IScreenProperty> IScreenDetails.GetProperties() => ScreenProperties();

        /// <summary>The queries declared after the changed property (those that can depend on it) run again when next read.</summary>
        internal void Invalidate(IScreenPropertyCore changed, bool all = false)
        {
            var after = all;
            foreach (var p in ScreenProperties())
            {
                if (ReferenceEquals(p, changed)) { after = true; continue; }
                if (after && p.IsQuery) p.Invalidate();
            }
        }

        /// <summary>
        /// A row added to a collection that lists an entity's navigation property belongs to that
        /// entity: the nearest screen value before the collection (an entity, or a collection's
        /// selected row) with a collection of the row's type becomes the row's reference.
        /// </summary>
        internal void JoinOwner(IScreenPropertyCore collection, IEntityObject item)
        {
            var listType = typeof(EntityCollection<>).MakeGenericType(item.GetType());
            foreach (var p in ScreenProperties().TakeWhile(p => !ReferenceEquals(p, collection)).Reverse())
            {
                var owner = (p.Value as IVisualCollection)?.SelectedItem as IEntityObject ?? p.Value as IEntityObject;
                if (owner == null || !owner.Details.GetProperties().Any(o => o.PropertyType == listType)) continue;
                var reference = item.Details.GetProperties().FirstOrDefault(r => r.PropertyType == owner.GetType() && !r.IsReadOnly);
                if (reference == null) continue;
                item.GetType().GetProperty(reference.Name).SetValue(item, owner, null);
                return;
            }
        }

        /// <summary>Runs a property's rules, adding what they find.</summary>
        internal void RunRules(string property, Action<TScreen, ScreenValidationResultsBuilder> rules, List<ValidationResult> into)
        {
            var b = new ScreenValidationResultsBuilder(screen, property);
            rules?.Invoke(screen, b);
            into.AddRange(b.Results);
        }

        ValidationResults IScreenDetails.ValidationResults
        {
            get
            {
                var all = new List<ValidationResult>();
                foreach (var p in ScreenProperties()) p.Validate(all);
                return new ValidationResults(all);
            }
        }

        // ---- lifecycle ----

        internal void Run()
        {
            var entry = ClassEntry;
            using (Scope())
            {
                entry?.InitializeDataWorkspace?.Invoke(screen, saveChangesTo);
                entry?.Created?.Invoke(screen);
                // In this stub each query loads synchronously, before Activated runs, and a failed
                // query does not stop the screen from opening. In LightSwitch itself, screen
                // queries load asynchronously, so screen code there cannot count on their results
                // already being present.
                foreach (var p in ScreenProperties().Where(p => p.IsQuery))
                {
                    // A query that fails leaves its property empty, with the error kept for the shell
                    // (and its Loaded code told); the screen still opens.
                    try { p.EnsureLoaded(); }
                    catch (Exception) { }
                }
                entry?.Activated?.Invoke(screen);
            }
        }

        internal void Activate()
        {
            using (Scope()) ClassEntry?.Activated?.Invoke(screen);
        }

        /// <summary>Saving (handled skips the save), the screen's rules, the data services' saves, then Saved; a failure goes to SaveError.</summary>
        internal void Save()
        {
            var entry = ClassEntry;
            using (Scope())
            {
                if (entry?.Saving?.Invoke(screen) == true) return;
                try
                {
                    var errors = ((IScreenDetails)this).ValidationResults.Errors.ToList();
                    if (errors.Count > 0) throw new ValidationException(string.Join(Environment.NewLine, errors.Select(e => e.Message)), errors);
                    // The data services the screen named first, then any other with changes.
                    var services = saveChangesTo.Concat(Workspace.Details.DataServices.Where(s => !saveChangesTo.Contains(s))).Distinct().ToList();
                    foreach (var s in services.Where(s => s.Details.HasChanges)) s.Details.SaveChanges();
                }
                catch (Exception e)
                {
                    if (entry?.SaveError?.Invoke(screen, e) == true) return;
                    throw;
                }
                entry?.Saved?.Invoke(screen);
            }
        }

        internal void Close(bool promptUserToSave)
        {
            var entry = ClassEntry;
            if (entry?.Closing != null)
                using (Scope())
                    if (entry.Closing(screen)) return;
            ((ApplicationProvider.Client as IClientApplication)?.Details as IScreenHost)?.Closed(screen);
        }

        /// <summary>The screen-level entry of a DetailsClass: its lifecycle code, in this order.</summary>
        public sealed class Entry
        {
            public Entry(Action<TScreen, List<IDataService>> initializeDataWorkspace, Func<TScreen, bool> saving, Action<TScreen> saved,
                Func<TScreen, bool> closing, Action<TScreen> created, Action<TScreen> activated, Func<TScreen, Exception, bool> saveError)
            {
                InitializeDataWorkspace = initializeDataWorkspace; Saving = saving; Saved = saved; Closing = closing;
                Created = created; Activated = activated; SaveError = saveError;
                EntryRegistry<TDetails>.ClassEntry = this;
            }
            internal Action<TScreen, List<IDataService>> InitializeDataWorkspace { get; }
            internal Func<TScreen, bool> Saving { get; }
            internal Action<TScreen> Saved { get; }
            internal Func<TScreen, bool> Closing { get; }
            internal Action<TScreen> Created { get; }
            internal Action<TScreen> Activated { get; }
            internal Func<TScreen, Exception, bool> SaveError { get; }
        }
    }

    public abstract class ScreenDetails<TScreen, TDetails, TPropertySet, TCommandSet, TMethodSet> : ScreenDetails<TScreen, TDetails>
        where TScreen : ScreenObject<TScreen, TDetails>
        where TDetails : ScreenDetails<TScreen, TDetails>, new()
        where TPropertySet : ScreenPropertySet<TScreen, TDetails>, new()
        where TCommandSet : ScreenCommandSet<TScreen, TDetails>, new()
        where TMethodSet : ScreenMethodSet<TScreen, TDetails>, new()
    {
        TPropertySet properties;
        TCommandSet commands;
        TMethodSet methods;
        public TPropertySet Properties => properties ?? (properties = new TPropertySet { details = (TDetails)(object)this });
        public TCommandSet Commands => commands ?? (commands = new TCommandSet { details = (TDetails)(object)this });
        public TMethodSet Methods => methods ?? (methods = new TMethodSet { details = (TDetails)(object)this });
    }

    public abstract class ScreenPropertySet<TScreen, TDetails>
        where TScreen : ScreenObject<TScreen, TDetails>
        where TDetails : ScreenDetails<TScreen, TDetails>, new()
    {
        internal TDetails details;
        protected object GetItem(object entry) => (entry as IScreenMemberEntry<TDetails>)?.For(details);
    }

    public abstract class ScreenCommandSet<TScreen, TDetails>
        where TScreen : ScreenObject<TScreen, TDetails>
        where TDetails : ScreenDetails<TScreen, TDetails>, new()
    {
        internal TDetails details;
    }

    public abstract class ScreenMethodSet<TScreen, TDetails>
        where TScreen : ScreenObject<TScreen, TDetails>
        where TDetails : ScreenDetails<TScreen, TDetails>, new()
    {
        internal TDetails details;
    }

    /// <summary>A screen collection or reference: a read-only value its query loads when first read and again once invalidated.</summary>
    public abstract class ScreenQueryProperty<TScreen, TDetails, TValue, TResult> : IScreenPropertyCore
        where TScreen : ScreenObject<TScreen, TDetails>
        where TDetails : ScreenDetails<TScreen, TDetails>, new()
        where TResult : class
    {
        internal readonly TDetails details;
        /// <summary>What the query last gave.</summary>
        internal TResult result;
        readonly string refusal;
        readonly Action<TScreen, ScreenValidationResultsBuilder> validate;
        readonly Func<TDetails, object[], IDataServiceQueryable> createQuery;
        readonly Action<TScreen, bool> onLoaded;
        bool loaded;

        internal ScreenQueryProperty(TDetails details, string name, string refusal, Action<TScreen, ScreenValidationResultsBuilder> validate,
            Func<TDetails, object[], IDataServiceQueryable> createQuery, Action<TScreen, bool> onLoaded)
        {
            this.details = details; Name = name; this.refusal = refusal;
            this.validate = validate; this.createQuery = createQuery; this.onLoaded = onLoaded;
        }

        public string Name { get; }
        public abstract TValue Value { get; }

        /// <summary>Why the query failed, if it did.</summary>
        internal Exception LoadError { get; private set; }

        Type IScreenProperty.PropertyType => typeof(TValue);
        object IScreenProperty.Value
        {
            get => Value;
            set => throw new InvalidOperationException(Name + refusal);
        }
        bool IScreenProperty.IsReadOnly => true;
        bool IScreenPropertyCore.IsQuery => true;

        internal void EnsureLoaded() { if (!loaded) Load(); }
        internal void Reload() { loaded = false; Load(); }
        void IScreenPropertyCore.EnsureLoaded() => EnsureLoaded();
        void IScreenPropertyCore.Invalidate() => loaded = false;
        void IScreenPropertyCore.Validate(List<ValidationResult> into) => details.RunRules(Name, validate, into);

        void Load()
        {
            using (details.Scope())
            {
                TResult fetched;
                try { fetched = Fetch(createQuery?.Invoke(details, new object[0])); }
                catch (Exception e)
                {
                    Failed(); loaded = true; LoadError = e;
                    onLoaded?.Invoke(details.screen, false);
                    throw;
                }
                loaded = true; LoadError = null;
                var old = result;
                result = fetched;
                onLoaded?.Invoke(details.screen, true);
                if (!ReferenceEquals(old, fetched)) Changed();
            }
        }

        /// <summary>Runs the query (null when the screen gives none).</summary>
        internal abstract TResult Fetch(IDataServiceQueryable query);
        /// <summary>What a failed query leaves.</summary>
        internal virtual void Failed() { }
        /// <summary>Runs after the Loaded code when the query gave a new result.</summary>
        internal abstract void Changed();

        public override string ToString() => Name;
    }

    /// <summary>A screen collection: the entities its query gives, with a selection.</summary>
    public sealed class ScreenCollectionProperty<TScreen, TDetails, T> : ScreenQueryProperty<TScreen, TDetails, VisualCollection<T>, List<T>>, ICollectionSource<T>
        where TScreen : ScreenObject<TScreen, TDetails>
        where TDetails : ScreenDetails<TScreen, TDetails>, new()
        where T : class, IEntityObject
    {
        readonly Entry entry;
        bool listsNavigation;
        T selected;

        internal ScreenCollectionProperty(TDetails details, Entry entry)
            : base(details, entry.Name, " is a collection: select, add or delete its items instead.", entry.Validate, entry.CreateQuery, entry.OnLoaded)
        {
            this.entry = entry;
            result = new List<T>();
            Value = new VisualCollection<T>(this);
        }

        public override VisualCollection<T> Value { get; }
        List<T> items => result;

        internal override List<T> Fetch(IDataServiceQueryable query)
        {
            listsNavigation = query is LocalQuery<T>;
            return query == null ? new List<T>() : query.Execute().Cast<T>().ToList();
        }

        internal override void Failed() => result = new List<T>();

        internal override void Changed()
        {
            entry.OnCollectionChanged?.Invoke(details.screen, new NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset));
            Select(selected != null && items.Contains(selected) ? selected : items.FirstOrDefault());
        }

        void Select(T item)
        {
            if (ReferenceEquals(selected, item)) return;
            selected = item;
            details.Invalidate(this);
            using (details.Scope()) entry.SelectionChanged?.Invoke(details.screen);
        }

        List<T> ICollectionSource<T>.Items { get { EnsureLoaded(); return items; } }

        T ICollectionSource<T>.Selected
        {
            get { EnsureLoaded(); return selected; }
            set
            {
                EnsureLoaded();
                if (value != null && !items.Contains(value)) throw new ArgumentException("The item is not in " + Name + ".", nameof(value));
                Select(value);
            }
        }

        Exception ICollectionSource<T>.LoadError => LoadError;

        T ICollectionSource<T>.AddNew()
        {
            EnsureLoaded();
            T item;
            using (details.Scope())
            {
                var set = Host.SetIn<T>(details.Workspace)
                          ?? throw new InvalidOperationException("The screen's DataWorkspace has no entity set of " + typeof(T).Name + ".");
                item = set.AddNew();
                if (listsNavigation) details.JoinOwner(this, item);
                items.Add(item);
                entry.OnCollectionChanged?.Invoke(details.screen, new NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Add, item));
            }
            Select(item);
            return item;
        }

        void ICollectionSource<T>.DeleteSelected()
        {
            EnsureLoaded();
            var item = selected;
            if (item == null) return;
            using (details.Scope())
            {
                item.Details.Delete();
                items.Remove(item);
                entry.OnCollectionChanged?.Invoke(details.screen, new NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Remove, item));
            }
            Select(items.FirstOrDefault());
        }

        void ICollectionSource<T>.Refresh() => Reload();

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IScreenMemberEntry<TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub, Action<TScreen, ScreenValidationResultsBuilder> validate,
                Func<TDetails, object[], IDataServiceQueryable> createQuery, Action<TScreen> selectionChanged,
                Action<TScreen, NotifyCollectionChangedEventArgs> onCollectionChanged, Action<TScreen, bool> onLoaded) : base(name, stub)
            {
                Validate = validate; CreateQuery = createQuery; SelectionChanged = selectionChanged;
                OnCollectionChanged = onCollectionChanged; OnLoaded = onLoaded;
            }
            internal Action<TScreen, ScreenValidationResultsBuilder> Validate { get; }
            internal Func<TDetails, object[], IDataServiceQueryable> CreateQuery { get; }
            internal Action<TScreen> SelectionChanged { get; }
            internal Action<TScreen, NotifyCollectionChangedEventArgs> OnCollectionChanged { get; }
            internal Action<TScreen, bool> OnLoaded { get; }

            internal ScreenCollectionProperty<TScreen, TDetails, T> PropertyFor(TDetails d)
                => (ScreenCollectionProperty<TScreen, TDetails, T>)GetItem(d, () => new ScreenCollectionProperty<TScreen, TDetails, T>(d, this));
            IScreenPropertyCore IScreenMemberEntry<TDetails>.For(TDetails d) => PropertyFor(d);
        }
    }

    /// <summary>A screen reference: the first entity its query gives.</summary>
    public sealed class ScreenReferenceProperty<TScreen, TDetails, T> : ScreenQueryProperty<TScreen, TDetails, T, T>
        where TScreen : ScreenObject<TScreen, TDetails>
        where TDetails : ScreenDetails<TScreen, TDetails>, new()
        where T : class, IEntityObject
    {
        readonly Entry entry;

        internal ScreenReferenceProperty(TDetails details, Entry entry)
            : base(details, entry.Name, " is loaded by its query and can't be set.", entry.Validate, entry.CreateQuery, entry.OnLoaded) { this.entry = entry; }

        public override T Value { get { EnsureLoaded(); return result; } }

        internal override T Fetch(IDataServiceQueryable query) => query == null ? null : query.Execute().Cast<T>().FirstOrDefault();

        internal override void Changed()
        {
            details.Invalidate(this);
            entry.OnValueChanged?.Invoke(details.screen);
        }

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IScreenMemberEntry<TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub, Action<TScreen, ScreenValidationResultsBuilder> validate,
                Func<TDetails, object[], IDataServiceQueryable> createQuery, Action<TScreen> onValueChanged, Action<TScreen, bool> onLoaded) : base(name, stub)
            {
                Validate = validate; CreateQuery = createQuery; OnValueChanged = onValueChanged; OnLoaded = onLoaded;
            }
            internal Action<TScreen, ScreenValidationResultsBuilder> Validate { get; }
            internal Func<TDetails, object[], IDataServiceQueryable> CreateQuery { get; }
            internal Action<TScreen> OnValueChanged { get; }
            internal Action<TScreen, bool> OnLoaded { get; }

            internal ScreenReferenceProperty<TScreen, TDetails, T> PropertyFor(TDetails d)
                => (ScreenReferenceProperty<TScreen, TDetails, T>)GetItem(d, () => new ScreenReferenceProperty<TScreen, TDetails, T>(d, this));
            IScreenPropertyCore IScreenMemberEntry<TDetails>.For(TDetails d) => PropertyFor(d);
        }
    }

    /// <summary>A local value of a screen (a parameter or a value the screen's code sets).</summary>
    public sealed class ScreenLocalProperty<TScreen, TDetails, T> : IScreenPropertyCore
        where TScreen : ScreenObject<TScreen, TDetails>
        where TDetails : ScreenDetails<TScreen, TDetails>, new()
    {
        readonly TDetails details;
        readonly Entry entry;
        T value;

        internal ScreenLocalProperty(TDetails details, Entry entry) { this.details = details; this.entry = entry; }

        public string Name => entry.Name;

        /// <summary>Setting a new value makes the screen's queries run again and runs the property's Changed code.</summary>
        public T Value
        {
            get => value;
            set
            {
                if (Equals(this.value, value)) return;
                this.value = value;
                details.Invalidate(this, all: true);
                using (details.ScopeIfAny()) entry.OnValueChanged?.Invoke(details.screen);
            }
        }

        Type IScreenProperty.PropertyType => typeof(T);
        object IScreenProperty.Value
        {
            get => Value;
            set
            {
                if (entry.IsReadOnly) throw new InvalidOperationException(Name + " is read-only.");
                Value = (T)Convert(value);
            }
        }
        bool IScreenProperty.IsReadOnly => entry.IsReadOnly;
        bool IScreenPropertyCore.IsQuery => false;
        void IScreenPropertyCore.EnsureLoaded() { }
        void IScreenPropertyCore.Invalidate() { }
        void IScreenPropertyCore.Validate(List<ValidationResult> into) => details.RunRules(Name, entry.Validate, into);

        static object Convert(object v)
        {
            if (v == null || v is T) return v;
            var t = Nullable.GetUnderlyingType(typeof(T)) ?? typeof(T);
            if (v is string s && s.Length == 0 && t != typeof(string)) return null;
            return System.Convert.ChangeType(v, t, System.Globalization.CultureInfo.InvariantCulture);
        }

        public override string ToString() => Name + " = " + value;

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IScreenMemberEntry<TDetails>
        {
            public Entry(string name, bool isReadOnly, DetailsStub<TDetails, Data> stub, Action<TScreen, ScreenValidationResultsBuilder> validate,
                Action<TScreen> onValueChanged) : base(name, stub)
            {
                IsReadOnly = isReadOnly; Validate = validate; OnValueChanged = onValueChanged;
            }
            internal bool IsReadOnly { get; }
            internal Action<TScreen, ScreenValidationResultsBuilder> Validate { get; }
            internal Action<TScreen> OnValueChanged { get; }

            internal ScreenLocalProperty<TScreen, TDetails, T> PropertyFor(TDetails d)
                => (ScreenLocalProperty<TScreen, TDetails, T>)GetItem(d, () => new ScreenLocalProperty<TScreen, TDetails, T>(d, this));
            IScreenPropertyCore IScreenMemberEntry<TDetails>.For(TDetails d) => PropertyFor(d);
        }
    }

    /// <summary>The screen that ShowDefaultScreen opens: the one entity, in the DataWorkspace it belongs to.</summary>
    internal sealed class DefaultScreen : IScreenObject, IScreenDetails
    {
        readonly IEntityObject entity;
        readonly IScreenHost host;

        internal DefaultScreen(IEntityObject entity, IScreenHost host)
        {
            this.entity = entity; this.host = host;
            Name = "Default:" + entity.GetType().Name;
        }

        public string Name { get; }
        public string DisplayName => entity.ToString();
        public IScreenDetails Details => this;
        public IDataWorkspace DataWorkspace => entity.Details.EntitySetDetails?.DataService?.Details.DataWorkspace;
        public IScreenObject Screen => this;
        public IEnumerable<IScreenProperty> GetProperties() => new IScreenProperty[] { new EntityProperty(entity) };
        public ValidationResults ValidationResults => entity.Details.ValidationResults;

        public void Save()
        {
            var ws = DataWorkspace ?? throw new InvalidOperationException(DisplayName + " belongs to no DataWorkspace.");
            using (Host.UseWorkspace(ws)) ws.Details.SaveChanges();
        }

        public void Close(bool promptUserToSave) => host.Closed(this);

        public override string ToString() => DisplayName;

        sealed class EntityProperty : IScreenProperty
        {
            readonly IEntityObject entity;
            public EntityProperty(IEntityObject entity) { this.entity = entity; }
            public string Name => entity.GetType().Name;
            public Type PropertyType => entity.GetType();
            public object Value { get => entity; set => throw new InvalidOperationException(Name + " is read-only."); }
            public bool IsReadOnly => true;
        }
    }
}
