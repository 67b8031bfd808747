// Stand-in for the application framework's runtime: entities. An entity keeps its values in an
// implementation object (IImplementation of its DetailsClass) supplied by the data service's store;
// the generated entries say how each property reads, writes, computes and validates.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Runtime.CompilerServices;
using Microsoft.LightSwitch.Details;
using Microsoft.LightSwitch.Details.Framework;
using Microsoft.LightSwitch.Details.Framework.Base;
using Microsoft.LightSwitch.Framework;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Internal;

namespace Microsoft.LightSwitch.Framework.Base
{
    public abstract class ObjectWithDetails<TObject, TDetails> where TDetails : class
    {
        internal TDetails details;
        public TDetails Details => details;
    }

    public abstract class EntityObject<TEntity, TDetails> : ObjectWithDetails<TEntity, TDetails>, IEntityObject, INotifyPropertyChanged
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        internal readonly EntitySet<TEntity> initialEntitySet;

        protected EntityObject(EntitySet<TEntity> entitySet) { initialEntitySet = entitySet; }

        IEntityDetails IEntityObject.Details => details;

        public event PropertyChangedEventHandler PropertyChanged;
        internal void OnPropertyChanged(string name) => PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(name));

        public override string ToString() => details == null ? base.ToString() : details.Summary();
    }
}

namespace Microsoft.LightSwitch.Details.Framework.Base
{
    public delegate void DetailsCallback<TDetails, TData>(TDetails details, ref TData data, object state);

    public delegate void DetailsStub<TDetails, TData>(DetailsCallback<TDetails, TData> callback, TDetails details, object state);

    /// <summary>Per-instance slot of a property, method or entity set; holds the runtime object.</summary>
    public abstract class DetailsData
    {
        internal object Item;
    }

    /// <summary>Registry of the entries a generated DetailsClass declares, in declaration order.</summary>
    internal static class EntryRegistry<TDetails>
    {
        internal static readonly List<object> Entries = new List<object>();
        internal static object ClassEntry;

        internal static void Ensure() => RuntimeHelpers.RunClassConstructor(typeof(TDetails).TypeHandle);
    }

    /// <summary>An entry of a member of a DetailsClass (property, method, entity set, data service).</summary>
    public abstract class MemberEntry<TDetails, TData> where TData : DetailsData, new()
    {
        protected MemberEntry(string name, DetailsStub<TDetails, TData> stub)
        {
            Name = name;
            Stub = stub;
            lock (EntryRegistry<TDetails>.Entries) EntryRegistry<TDetails>.Entries.Add(this);
        }

        public string Name { get; }
        internal DetailsStub<TDetails, TData> Stub { get; }

        /// <summary>The runtime object of this member for one details instance, made on first use.</summary>
        internal object GetItem(TDetails details, Func<object> create)
        {
            object item = null;
            Stub((TDetails d, ref TData data, object state) =>
            {
                if (data == null) data = new TData();
                if (data.Item == null) data.Item = create();
                item = data.Item;
            }, details, null);
            return item;
        }
    }

    public abstract class BusinessDetails<TObject, TDetails>
    {
        public static DateTime TruncateDate(DateTime value) => new DateTime(value.Year, value.Month, value.Day, 0, 0, 0, value.Kind);
        public static DateTime? TruncateDate(DateTime? value) => value.HasValue ? TruncateDate(value.Value) : (DateTime?)null;
        public static DateTime ClearDateTimeKind(DateTime value) => DateTime.SpecifyKind(value, DateTimeKind.Unspecified);
        public static DateTime? ClearDateTimeKind(DateTime? value) => value.HasValue ? ClearDateTimeKind(value.Value) : (DateTime?)null;
    }

    /// <summary>Common part of an entity's details.</summary>
    public abstract class EntityDetails : IEntityDetails, IEntityImplementationHost
    {
        internal IEntityImplementation implementation;
        internal EntityState state = EntityState.Unchanged;
        internal IEntitySetInternal entitySet;

        public abstract IEntityObject Entity { get; }
        public EntityState EntityState => state;
        public IEntitySetDetails EntitySetDetails => entitySet?.SetDetails;
        internal IEntityImplementation Implementation => implementation;

        bool IEntityImplementationHost.IsNewlyAdded => state == EntityState.Added;

        void IEntityImplementationHost.RaisePropertyChanged(string propertyName) => OnImplementationChanged(propertyName);

        internal abstract void OnImplementationChanged(string propertyName);

        public abstract ValidationResults ValidationResults { get; }
        public abstract IEnumerable<IEntityProperty> GetProperties();

        /// <summary>Marks the entity for deletion; an entity never saved is simply dropped.</summary>
        public void Delete()
        {
            if (state == EntityState.Added) { state = EntityState.Discarded; entitySet?.Forget(this); }
            else if (state != EntityState.Discarded) state = EntityState.Deleted;
        }

        internal abstract bool AllowsSaveWithErrors { get; }

        internal void AcceptChanges()
        {
            if (state == EntityState.Deleted) { state = EntityState.Discarded; entitySet?.Forget(this); }
            else if (state != EntityState.Discarded) state = EntityState.Unchanged;
        }

        internal string Summary()
        {
            var first = GetProperties().OfType<IEntityStorageProperty>().Select(p => p.Value).FirstOrDefault(v => v is string)
                        ?? GetProperties().OfType<IEntityStorageProperty>().Select(p => p.Value).FirstOrDefault();
            return Entity.GetType().Name + (first == null ? "" : " " + first);
        }
    }

    /// <summary>The details of one entity type: entries, value access and validation.</summary>
    public abstract class EntityDetails<TEntity, TDetails> : EntityDetails
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        internal TEntity entity;

        public override IEntityObject Entity => entity;

        /// <summary>The entity set the entity belongs to (Nothing for an entity of no set).</summary>
        public EntitySet<TEntity> EntitySet => (EntitySet<TEntity>)entitySet;

        public sealed class Entry
        {
            public Entry(Func<EntitySet<TEntity>, TEntity> createNew, Action<TEntity> created, Func<TEntity, bool> allowSaveWithErrors)
            {
                CreateNew = createNew; Created = created; AllowSaveWithErrors = allowSaveWithErrors;
                EntryRegistry<TDetails>.ClassEntry = this;
            }
            internal Func<EntitySet<TEntity>, TEntity> CreateNew { get; }
            internal Action<TEntity> Created { get; }
            internal Func<TEntity, bool> AllowSaveWithErrors { get; }
        }

        internal static Entry ClassEntry
        {
            get { EntryRegistry<TDetails>.Ensure(); return (Entry)EntryRegistry<TDetails>.ClassEntry; }
        }

        internal static IEnumerable<object> PropertyEntries
        {
            get { EntryRegistry<TDetails>.Ensure(); return EntryRegistry<TDetails>.Entries; }
        }

        [ThreadStatic] static IEntityImplementation adopt;

        /// <summary>Makes the entity object of an implementation entity the store already holds.</summary>
        internal static TEntity Wrap(IEntityImplementation impl, EntitySet<TEntity> set)
        {
            if (impl.Host is TDetails known) return known.entity;
            adopt = impl;
            try { return ClassEntry.CreateNew(set); }
            finally { adopt = null; }
        }

        /// <summary>Called by the entity's constructor: joins it to its details and implementation.</summary>
        public static void Initialize(TEntity entity)
        {
            var d = new TDetails { entity = entity };
            entity.details = d;
            var impl = adopt;
            adopt = null;
            var set = entity.initialEntitySet ?? Runtime.Host.AmbientEntitySet<TEntity>();
            d.entitySet = set;
            if (impl == null)
            {
                if (set == null) throw new InvalidOperationException("An entity of type " + typeof(TEntity).Name + " needs an entity set.");
                impl = set.DataServiceDetails.Implementation.CreateEntityImplementation<TEntity>();
                d.state = EntityState.Added;
                d.implementation = impl;
                impl.Initialize(d);
                set.Track(d);
                ClassEntry.Created?.Invoke(entity);
            }
            else
            {
                d.implementation = impl;
                impl.Initialize(d);
                set?.Track(d);
            }
        }

        // ---- runtime objects of the properties ----

        internal TProp Property<TProp, TData>(MemberEntry<TDetails, TData> entry, Func<TProp> create)
            where TData : DetailsData, new() where TProp : class
            => (TProp)entry.GetItem((TDetails)this, create);

        internal IEntityProperty PropertyOf(object entry)
        {
            switch (entry)
            {
                case IEntityPropertyEntry<TEntity, TDetails> e: return e.CreateFor((TDetails)this);
                default: return null;
            }
        }

        public override IEnumerable<IEntityProperty> GetProperties() => PropertyEntries.Select(PropertyOf).Where(p => p != null).ToList();

        internal override void OnImplementationChanged(string propertyName) => entity.OnPropertyChanged(propertyName);

        // ---- value access used by the generated properties ----

        public static TValue GetValue<TValue>(TEntity entity, EntityStorageProperty<TEntity, TDetails, TValue>.Entry entry)
            => entry.GetImplementationValue(entity.details);

        public static void SetValue<TValue>(TEntity entity, EntityStorageProperty<TEntity, TDetails, TValue>.Entry entry, TValue value)
        {
            var d = entity.details;
            if (entry.SetImplementationValue == null) throw new InvalidOperationException(entry.Name + " is read-only.");
            var old = entry.GetImplementationValue(d);
            if (Equals(old, value)) return;
            d.BeforeChange();
            entry.SetImplementationValue(d, value);
            d.AfterChange(entry.Name);
            entry.OnValueChanged?.Invoke(entity);
        }

        public static TValue GetValue<TValue>(TEntity entity, EntityComputedProperty<TEntity, TDetails, TValue>.Entry entry)
            => entry.ComputeValue(entity);

        public static TRelated GetValue<TRelated>(TEntity entity, EntityReferenceProperty<TEntity, TDetails, TRelated>.Entry entry)
            where TRelated : class, IEntityObject
            => entry.GetImplementationValue(entity.details);

        public static void SetValue<TRelated>(TEntity entity, EntityReferenceProperty<TEntity, TDetails, TRelated>.Entry entry, TRelated value)
            where TRelated : class, IEntityObject
        {
            var d = entity.details;
            var old = entry.GetImplementationValue(d);
            if (ReferenceEquals(old, value)) return;
            d.BeforeChange();
            entry.SetImplementationValue(d, value);
            d.AfterChange(entry.Name);
            entry.OnValueChanged?.Invoke(entity);
        }

        public static EntityCollection<TRelated> GetValue<TRelated>(TEntity entity, EntityCollectionProperty<TEntity, TDetails, TRelated>.Entry entry)
            where TRelated : class, IEntityObject
            => entity.details.Property(entry, () => new EntityCollectionProperty<TEntity, TDetails, TRelated>(entity.details, entry)).Collection;

        public static IDataServiceQueryable<TRelated> GetQuery<TRelated>(TEntity entity, EntityCollectionProperty<TEntity, TDetails, TRelated>.Entry entry)
            where TRelated : class, IEntityObject
            => entity.details.Property(entry, () => new EntityCollectionProperty<TEntity, TDetails, TRelated>(entity.details, entry)).Query;

        public static EntityCollection<TRelated> GetValue<TRelated>(TEntity entity, EntityVirtualCollectionProperty<TEntity, TDetails, TRelated>.Entry entry)
            where TRelated : class, IEntityObject
            => entity.details.Property(entry, () => new EntityVirtualCollectionProperty<TEntity, TDetails, TRelated>(entity.details, entry)).Collection;

        public static IDataServiceQueryable<TRelated> GetQuery<TRelated>(TEntity entity, EntityVirtualCollectionProperty<TEntity, TDetails, TRelated>.Entry entry)
            where TRelated : class, IEntityObject
            => entity.details.Property(entry, () => new EntityVirtualCollectionProperty<TEntity, TDetails, TRelated>(entity.details, entry)).Query;

        public static TRelated GetValue<TRelated>(TEntity entity, EntityVirtualReferenceProperty<TEntity, TDetails, TRelated>.Entry entry)
            where TRelated : class, IEntityObject
            => entity.details.Property(entry, () => new EntityVirtualReferenceProperty<TEntity, TDetails, TRelated>(entity.details, entry)).Value;

        public static void SetValue<TRelated>(TEntity entity, EntityVirtualReferenceProperty<TEntity, TDetails, TRelated>.Entry entry, TRelated value)
            where TRelated : class, IEntityObject
        {
            entity.details.Property(entry, () => new EntityVirtualReferenceProperty<TEntity, TDetails, TRelated>(entity.details, entry)).Value = value;
            entry.OnValueChanged?.Invoke(entity);
        }

        // ---- change tracking ----

        internal void BeforeChange()
        {
            if (state == EntityState.Deleted || state == EntityState.Discarded)
                throw new InvalidOperationException("A deleted entity can't be changed.");
            if (state == EntityState.Unchanged) state = EntityState.Modified;
        }

        internal void AfterChange(string name) => entity.OnPropertyChanged(name);

        // ---- validation ----

        public override ValidationResults ValidationResults
        {
            get
            {
                var all = new List<ValidationResult>();
                foreach (var entry in PropertyEntries.OfType<IEntityPropertyEntry<TEntity, TDetails>>())
                {
                    var b = new EntityValidationResultsBuilder(entity, entry.Name);
                    entry.Validate(entity, b);
                    all.AddRange(b.Results);
                }
                return new ValidationResults(all);
            }
        }

        internal override bool AllowsSaveWithErrors => ClassEntry.AllowSaveWithErrors?.Invoke(entity) ?? false;
    }

    /// <summary>The typed details a generated entity's DetailsClass inherits.</summary>
    public abstract class EntityDetails<TEntity, TDetails, TImplementation, TPropertySet, TCommandSet, TMethodSet> : EntityDetails<TEntity, TDetails>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
        where TImplementation : class, IEntityImplementation
        where TPropertySet : EntityPropertySet<TEntity, TDetails>, new()
        where TCommandSet : EntityCommandSet<TEntity, TDetails>, new()
        where TMethodSet : EntityMethodSet<TEntity, TDetails>, new()
    {
        TPropertySet properties;
        TCommandSet commands;
        TMethodSet methods;

        public TImplementation ImplementationEntity => (TImplementation)implementation;

        public TPropertySet Properties => properties ?? (properties = new TPropertySet { details = (TDetails)(object)this });
        public TCommandSet Commands => commands ?? (commands = new TCommandSet());
        public TMethodSet Methods => methods ?? (methods = new TMethodSet());

        /// <summary>The entity object of a reference's implementation value.</summary>
        public TRelated GetImplementationValue<TRelated, TRelatedDetails>(EntityReferenceProperty<TEntity, TDetails, TRelated>.Entry entry, EntityReferenceProperty<TEntity, TDetails, TRelated>.Data data)
            where TRelated : EntityObject<TRelated, TRelatedDetails>
            where TRelatedDetails : EntityDetails<TRelated, TRelatedDetails>, new()
        {
            var impl = entry.GetCoreImplementationValue((TDetails)(object)this) ?? Runtime.Host.LoadReference(this, entry.Name);
            return impl == null ? null : EntityDetails<TRelated, TRelatedDetails>.Wrap(impl, Runtime.Host.SetFor<TRelated>(this));
        }

        public void SetImplementationValue<TRelated, TRelatedDetails>(EntityReferenceProperty<TEntity, TDetails, TRelated>.Entry entry, EntityReferenceProperty<TEntity, TDetails, TRelated>.Data data, Action<TImplementation, IEntityImplementation> setter, TRelated value)
            where TRelated : EntityObject<TRelated, TRelatedDetails>
            where TRelatedDetails : EntityDetails<TRelated, TRelatedDetails>, new()
        {
            setter(ImplementationEntity, value?.Details.implementation);
        }

        public void RefreshNavigationProperty<TRelated>(EntityReferenceProperty<TEntity, TDetails, TRelated>.Entry entry, EntityReferenceProperty<TEntity, TDetails, TRelated>.Data data)
            where TRelated : class, IEntityObject
            => entity.OnPropertyChanged(entry.Name);

        /// <summary>The entity objects of a collection's implementation entities.</summary>
        public IEnumerable<TRelated> GetReferencedEntities<TRelated, TRelatedDetails>(EntityCollectionProperty<TEntity, TDetails, TRelated>.Entry entry, EntityCollectionProperty<TEntity, TDetails, TRelated>.Data data)
            where TRelated : EntityObject<TRelated, TRelatedDetails>
            where TRelatedDetails : EntityDetails<TRelated, TRelatedDetails>, new()
        {
            var set = Runtime.Host.SetFor<TRelated>(this);
            var items = entry.GetEntityCollection((TDetails)(object)this) ?? Enumerable.Empty<object>();
            return items.Cast<IEntityImplementation>().ToList()
                .Select(i => EntityDetails<TRelated, TRelatedDetails>.Wrap(i, set))
                .Where(e => e.Details.state != EntityState.Deleted && e.Details.state != EntityState.Discarded)
                .ToList();
        }
    }

    public abstract class EntityPropertySet<TEntity, TDetails>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        internal TDetails details;
        protected object GetItem(object entry) => details.PropertyOf(entry);
    }
}

namespace Microsoft.LightSwitch.Details.Framework
{
    /// <summary>What the runtime needs of every entity property entry.</summary>
    internal interface IEntityPropertyEntry<TEntity, TDetails>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        string Name { get; }
        void Validate(TEntity entity, EntityValidationResultsBuilder results);
        IEntityProperty CreateFor(TDetails details);
    }

    public class EntityCommandSet<TEntity, TDetails> { }

    public class EntityMethodSet<TEntity, TDetails> { }

    public abstract class EntityPropertyBase<TEntity, TDetails> : IEntityProperty
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        internal readonly TDetails details;
        protected EntityPropertyBase(TDetails details, string name) { this.details = details; Name = name; }
        public string Name { get; }
        object IEntityProperty.Value => BoxedValue;
        internal abstract object BoxedValue { get; }
        public virtual bool IsReadOnly => true;
        public abstract Type PropertyType { get; }
        public override string ToString() => Name + " = " + BoxedValue;
    }

    public sealed class EntityStorageProperty<TEntity, TDetails, TValue> : EntityPropertyBase<TEntity, TDetails>, IEntityStorageProperty
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        readonly Entry entry;
        internal EntityStorageProperty(TDetails details, Entry entry) : base(details, entry.Name) { this.entry = entry; }

        public new TValue Value
        {
            get => EntityDetails<TEntity, TDetails>.GetValue(details.entity, entry);
            set => EntityDetails<TEntity, TDetails>.SetValue(details.entity, entry, value);
        }
        internal override object BoxedValue => Value;
        object IEntityStorageProperty.Value { get => Value; set => Value = (TValue)Convert(value); }
        public override bool IsReadOnly => entry.SetImplementationValue == null || entry.ComputeIsReadOnly(details.entity);
        public override Type PropertyType => typeof(TValue);

        static object Convert(object value)
        {
            if (value == null || value is TValue) return value;
            var t = Nullable.GetUnderlyingType(typeof(TValue)) ?? typeof(TValue);
            if (value is string s && s.Length == 0 && t != typeof(string)) return null;
            return System.Convert.ChangeType(value, t, System.Globalization.CultureInfo.InvariantCulture);
        }

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IEntityPropertyEntry<TEntity, TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub, Func<TEntity, bool> computeIsReadOnly,
                Action<TEntity, EntityValidationResultsBuilder> validate, Func<TDetails, TValue> getImplementationValue,
                Action<TDetails, TValue> setImplementationValue, Action<TEntity> onValueChanged) : base(name, stub)
            {
                ComputeIsReadOnly = computeIsReadOnly; ValidateMethod = validate; GetImplementationValue = getImplementationValue;
                SetImplementationValue = setImplementationValue; OnValueChanged = onValueChanged;
            }
            internal Func<TEntity, bool> ComputeIsReadOnly { get; }
            internal Action<TEntity, EntityValidationResultsBuilder> ValidateMethod { get; }
            internal Func<TDetails, TValue> GetImplementationValue { get; }
            internal Action<TDetails, TValue> SetImplementationValue { get; }
            internal Action<TEntity> OnValueChanged { get; }
            public void Validate(TEntity entity, EntityValidationResultsBuilder results) => ValidateMethod?.Invoke(entity, results);
            public IEntityProperty CreateFor(TDetails d) => d.Property(this, () => new EntityStorageProperty<TEntity, TDetails, TValue>(d, this));
        }
    }

    public sealed class EntityComputedProperty<TEntity, TDetails, TValue> : EntityPropertyBase<TEntity, TDetails>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
    {
        readonly Entry entry;
        internal EntityComputedProperty(TDetails details, Entry entry) : base(details, entry.Name) { this.entry = entry; }
        public new TValue Value => entry.ComputeValue(details.entity);
        internal override object BoxedValue => Value;
        public override Type PropertyType => typeof(TValue);

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IEntityPropertyEntry<TEntity, TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub, Action<TEntity, EntityValidationResultsBuilder> validate, Func<TEntity, TValue> computeValue)
                : base(name, stub)
            {
                ValidateMethod = validate; ComputeValue = computeValue;
            }
            internal Action<TEntity, EntityValidationResultsBuilder> ValidateMethod { get; }
            internal Func<TEntity, TValue> ComputeValue { get; }
            public void Validate(TEntity entity, EntityValidationResultsBuilder results) => ValidateMethod?.Invoke(entity, results);
            public IEntityProperty CreateFor(TDetails d) => d.Property(this, () => new EntityComputedProperty<TEntity, TDetails, TValue>(d, this));
        }
    }

    public sealed class EntityReferenceProperty<TEntity, TDetails, TValue> : EntityPropertyBase<TEntity, TDetails>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
        where TValue : class, IEntityObject
    {
        readonly Entry entry;
        internal EntityReferenceProperty(TDetails details, Entry entry) : base(details, entry.Name) { this.entry = entry; }
        public new TValue Value
        {
            get => EntityDetails<TEntity, TDetails>.GetValue(details.entity, entry);
            set => EntityDetails<TEntity, TDetails>.SetValue(details.entity, entry, value);
        }
        internal override object BoxedValue => Value;
        public override bool IsReadOnly => entry.ComputeIsReadOnly(details.entity);
        public override Type PropertyType => typeof(TValue);

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IEntityPropertyEntry<TEntity, TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub, Func<TEntity, bool> computeIsReadOnly,
                Action<TEntity, EntityValidationResultsBuilder> validate, Func<TDetails, IEntityImplementation> getCoreImplementationValue,
                Func<TDetails, TValue> getImplementationValue, Action<TDetails, TValue> setImplementationValue,
                Action<TDetails> refresh, Action<TEntity> onValueChanged) : base(name, stub)
            {
                ComputeIsReadOnly = computeIsReadOnly; ValidateMethod = validate; GetCoreImplementationValue = getCoreImplementationValue;
                GetImplementationValue = getImplementationValue; SetImplementationValue = setImplementationValue; Refresh = refresh;
                OnValueChanged = onValueChanged;
            }
            internal Func<TEntity, bool> ComputeIsReadOnly { get; }
            internal Action<TEntity, EntityValidationResultsBuilder> ValidateMethod { get; }
            internal Func<TDetails, IEntityImplementation> GetCoreImplementationValue { get; }
            internal Func<TDetails, TValue> GetImplementationValue { get; }
            internal Action<TDetails, TValue> SetImplementationValue { get; }
            internal Action<TDetails> Refresh { get; }
            internal Action<TEntity> OnValueChanged { get; }
            public void Validate(TEntity entity, EntityValidationResultsBuilder results) => ValidateMethod?.Invoke(entity, results);
            public IEntityProperty CreateFor(TDetails d) => d.Property(this, () => new EntityReferenceProperty<TEntity, TDetails, TValue>(d, this));
        }
    }

    public sealed class EntityCollectionProperty<TEntity, TDetails, TValue> : EntityPropertyBase<TEntity, TDetails>, ILoadableProperty
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
        where TValue : class, IEntityObject
    {
        readonly Entry entry;
        internal EntityCollectionProperty(TDetails details, Entry entry) : base(details, entry.Name)
        {
            this.entry = entry;
            Collection = new EntityCollection<TValue>(() => { Runtime.Host.LoadCollection(details, entry.Name); return entry.GetReferencedEntities(details); });
        }
        public EntityCollection<TValue> Collection { get; }
        internal override object BoxedValue => Collection;
        public override Type PropertyType => typeof(EntityCollection<TValue>);

        /// <summary>The query over the related entities (enumerating it loads them).</summary>
        public IDataServiceQueryable<TValue> Query => new Runtime.LocalQuery<TValue>(Collection);
        IDataServiceQueryable ILoadableProperty.Loader => Query;

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IEntityPropertyEntry<TEntity, TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub, Func<TDetails, IEnumerable<TValue>> getReferencedEntities, Func<TDetails, IEnumerable> getEntityCollection)
                : base(name, stub)
            {
                GetReferencedEntities = getReferencedEntities; GetEntityCollection = getEntityCollection;
            }
            internal Func<TDetails, IEnumerable<TValue>> GetReferencedEntities { get; }
            internal Func<TDetails, IEnumerable> GetEntityCollection { get; }
            public void Validate(TEntity entity, EntityValidationResultsBuilder results) { }
            public IEntityProperty CreateFor(TDetails d) => d.Property(this, () => new EntityCollectionProperty<TEntity, TDetails, TValue>(d, this));
        }
    }

    /// <summary>A collection across data sources: the model's relationship says which entities belong.</summary>
    public sealed class EntityVirtualCollectionProperty<TEntity, TDetails, TValue> : EntityPropertyBase<TEntity, TDetails>, ILoadableProperty
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
        where TValue : class, IEntityObject
    {
        internal EntityVirtualCollectionProperty(TDetails details, Entry entry) : base(details, entry.Name)
        {
            Collection = new EntityCollection<TValue>(() => Runtime.Host.VirtualCollection<TValue>(details, entry.Name));
        }
        public EntityCollection<TValue> Collection { get; }
        internal override object BoxedValue => Collection;
        public override Type PropertyType => typeof(EntityCollection<TValue>);
        public IDataServiceQueryable<TValue> Query => new Runtime.LocalQuery<TValue>(Collection);
        IDataServiceQueryable ILoadableProperty.Loader => Query;

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IEntityPropertyEntry<TEntity, TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub) : base(name, stub) { }
            public void Validate(TEntity entity, EntityValidationResultsBuilder results) { }
            public IEntityProperty CreateFor(TDetails d) => d.Property(this, () => new EntityVirtualCollectionProperty<TEntity, TDetails, TValue>(d, this));
        }
    }

    /// <summary>A reference across data sources, resolved through the model's relationship.</summary>
    public sealed class EntityVirtualReferenceProperty<TEntity, TDetails, TValue> : EntityPropertyBase<TEntity, TDetails>
        where TEntity : EntityObject<TEntity, TDetails>
        where TDetails : EntityDetails<TEntity, TDetails>, new()
        where TValue : class, IEntityObject
    {
        readonly Entry entry;
        internal EntityVirtualReferenceProperty(TDetails details, Entry entry) : base(details, entry.Name) { this.entry = entry; }
        public new TValue Value
        {
            get => Runtime.Host.VirtualReference<TValue>(details, entry.Name);
            set
            {
                Runtime.Host.SetVirtualReference(details, entry.Name, value);
                details.AfterChange(entry.Name);
            }
        }
        internal override object BoxedValue => Value;
        public override bool IsReadOnly => entry.ComputeIsReadOnly(details.entity);
        public override Type PropertyType => typeof(TValue);

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IEntityPropertyEntry<TEntity, TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub, Func<TEntity, bool> computeIsReadOnly,
                Action<TEntity, EntityValidationResultsBuilder> validate, Action<TEntity> onValueChanged) : base(name, stub)
            {
                ComputeIsReadOnly = computeIsReadOnly; ValidateMethod = validate; OnValueChanged = onValueChanged;
            }
            internal Func<TEntity, bool> ComputeIsReadOnly { get; }
            internal Action<TEntity, EntityValidationResultsBuilder> ValidateMethod { get; }
            internal Action<TEntity> OnValueChanged { get; }
            public void Validate(TEntity entity, EntityValidationResultsBuilder results) => ValidateMethod?.Invoke(entity, results);
            public IEntityProperty CreateFor(TDetails d) => d.Property(this, () => new EntityVirtualReferenceProperty<TEntity, TDetails, TValue>(d, this));
        }
    }
}
