// Stand-in for the RIA data framework's client (System.ServiceModel.DomainServices.Client): the
// client entity base class, the references and collections between entities, and the entity sets
// of a context's entity container. Entities loaded into a context, or created in it, live in the
// container's sets; a reference or a collection finds its related entities there by its filter.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;

namespace System.ServiceModel.DomainServices.Client
{
    /// <summary>Where an entity stands in its context.</summary>
    internal enum EntityState { Detached, Unmodified, New, Modified, Deleted }

    /// <summary>A client entity: its data members, change notification and original values.</summary>
    public abstract class Entity : INotifyPropertyChanged
    {
        internal EntitySet entitySet;
        internal EntityState state = EntityState.Detached;
        internal Dictionary<string, object> originals;

        /// <summary>The key of the entity (Nothing while it is new).</summary>
        public virtual object GetIdentity() => null;

        public event PropertyChangedEventHandler PropertyChanged;

        protected virtual void OnPropertyChanged(PropertyChangedEventArgs e) => PropertyChanged?.Invoke(this, e);

        protected void RaisePropertyChanged(string propertyName) => OnPropertyChanged(new PropertyChangedEventArgs(propertyName));

        /// <summary>Before a data member changes: the first change of a loaded entity keeps its original values.</summary>
        protected void RaiseDataMemberChanging(string propertyName)
        {
            if (state == EntityState.Unmodified && originals == null) originals = DataMembers.Snapshot(this);
        }

        /// <summary>After a data member changed: a loaded entity becomes modified.</summary>
        protected void RaiseDataMemberChanged(string propertyName)
        {
            if (state == EntityState.Unmodified) state = EntityState.Modified;
            RaisePropertyChanged(propertyName);
        }

        /// <summary>The rules of the application's entities run in the framework's entity details; nothing is checked here.</summary>
        protected void ValidateProperty(string propertyName, object value) { }

        internal void AcceptChanges()
        {
            originals = null;
            if (state == EntityState.New || state == EntityState.Modified) state = EntityState.Unmodified;
        }
    }

    /// <summary>The data members of an entity type: its public read-write properties of plain values.</summary>
    internal static class DataMembers
    {
        static readonly Dictionary<Type, PropertyInfo[]> cache = new Dictionary<Type, PropertyInfo[]>();

        internal static PropertyInfo[] Of(Type entityType)
        {
            lock (cache)
            {
                if (!cache.TryGetValue(entityType, out var members))
                    cache[entityType] = members = entityType.GetProperties(BindingFlags.Public | BindingFlags.Instance)
                        .Where(p => p.CanRead && p.CanWrite && p.GetIndexParameters().Length == 0 && IsPlain(p.PropertyType)).ToArray();
                return members;
            }
        }

        static bool IsPlain(Type t)
            => t.IsValueType || t == typeof(string) || t == typeof(byte[]);

        internal static Dictionary<string, object> Snapshot(Entity entity)
            => Of(entity.GetType()).ToDictionary(p => p.Name, p => p.GetValue(entity, null));

        internal static void Copy(Entity from, Entity to)
        {
            foreach (var p in Of(to.GetType())) p.SetValue(to, p.GetValue(from, null), null);
        }
    }

    /// <summary>A reference from an entity to one related entity.</summary>
    public sealed class EntityRef<TEntity> where TEntity : Entity
    {
        readonly Entity parent;
        readonly Func<TEntity, bool> filter;
        TEntity entity;
        bool assigned;

        public EntityRef(Entity parent, string memberName, Func<TEntity, bool> entityPredicate)
        {
            this.parent = parent ?? throw new ArgumentNullException(nameof(parent));
            filter = entityPredicate ?? throw new ArgumentNullException(nameof(entityPredicate));
        }

        /// <summary>The related entity: the one assigned, or else the one of the context that the filter picks.</summary>
        public TEntity Entity
        {
            get
            {
                if (assigned) return entity;
                var set = parent.entitySet?.Container?.GetEntitySet(typeof(TEntity));
                return set?.Entities.OfType<TEntity>().FirstOrDefault(e => e.state != EntityState.Deleted && e.GetIdentity() != null && filter(e));
            }
            set { entity = value; assigned = true; }
        }
    }

    /// <summary>The entities related to an entity: those added to it and those of the context that its filter picks.</summary>
    public sealed class EntityCollection<TEntity> : IEnumerable<TEntity> where TEntity : Entity
    {
        readonly Entity parent;
        readonly Func<TEntity, bool> filter;
        readonly Action<TEntity> attach, detach;
        readonly List<TEntity> added = new List<TEntity>();
        readonly HashSet<TEntity> removed = new HashSet<TEntity>();

        public EntityCollection(Entity parent, string memberName, Func<TEntity, bool> entityPredicate, Action<TEntity> attachAction, Action<TEntity> detachAction)
        {
            this.parent = parent ?? throw new ArgumentNullException(nameof(parent));
            filter = entityPredicate ?? throw new ArgumentNullException(nameof(entityPredicate));
            attach = attachAction;
            detach = detachAction;
        }

        IEnumerable<TEntity> Items()
        {
            IEnumerable<TEntity> found = Enumerable.Empty<TEntity>();
            var set = parent.GetIdentity() == null ? null : parent.entitySet?.Container?.GetEntitySet(typeof(TEntity));
            if (set != null) found = set.Entities.OfType<TEntity>().Where(e => !removed.Contains(e) && filter(e));
            return found.Concat(added).Where(e => e.state != EntityState.Deleted).Distinct().ToList();
        }

        /// <summary>Adds an entity and lets it point back at the parent.</summary>
        public void Add(TEntity entity)
        {
            if (entity == null) throw new ArgumentNullException(nameof(entity));
            if (Items().Contains(entity)) return;
            removed.Remove(entity);
            added.Add(entity);
            attach?.Invoke(entity);
        }

        /// <summary>Removes an entity and clears its reference to the parent.</summary>
        public void Remove(TEntity entity)
        {
            if (entity == null || !Items().Contains(entity)) return;
            added.Remove(entity);
            removed.Add(entity);
            detach?.Invoke(entity);
        }

        public IEnumerator<TEntity> GetEnumerator() => Items().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    /// <summary>The identity of an entity whose key has several members.</summary>
    public sealed class EntityKey
    {
        readonly object[] values;
        EntityKey(params object[] values) { this.values = values; }

        public static EntityKey Create<T1, T2>(T1 v1, T2 v2) => new EntityKey(v1, v2);

        public override bool Equals(object obj) => obj is EntityKey other && values.SequenceEqual(other.values);
        public override int GetHashCode() => values.Aggregate(17, (h, v) => h * 31 + (v?.GetHashCode() ?? 0));
    }

    [Flags]
    public enum EntitySetOperations { None = 0, Add = 1, Edit = 2, Remove = 4, All = Add | Edit | Remove }

    /// <summary>The entities of one type that a context holds.</summary>
    public abstract class EntitySet : IEnumerable
    {
        readonly List<Entity> entities = new List<Entity>();

        internal EntitySet(Type entityType, EntitySetOperations operations) { EntityType = entityType; Operations = operations; }

        internal Type EntityType { get; }
        internal EntitySetOperations Operations { get; }
        internal EntityContainer Container { get; set; }
        internal IEnumerable<Entity> Entities { get { lock (entities) return entities.ToList(); } }

        /// <summary>Takes in a new entity (inserted when the context submits).</summary>
        internal void AddNew(Entity entity)
        {
            lock (entities) if (!entities.Contains(entity)) entities.Add(entity);
            entity.entitySet = this;
            entity.state = EntityState.New;
        }

        /// <summary>Takes in a loaded entity; one already held with the same key is kept, refreshed when unchanged.</summary>
        internal Entity Attach(Entity entity)
        {
            var key = entity.GetIdentity();
            Entity known;
            lock (entities) known = key == null ? null : entities.FirstOrDefault(e => e.state != EntityState.New && Equals(e.GetIdentity(), key));
            if (known != null)
            {
                if (known.state == EntityState.Unmodified)
                {
                    DataMembers.Copy(entity, known);
                    known.state = EntityState.Unmodified;
                    known.originals = null;
                }
                return known;
            }
            lock (entities) entities.Add(entity);
            entity.entitySet = this;
            entity.state = EntityState.Unmodified;
            return entity;
        }

        /// <summary>Marks an entity for deletion; a new one is simply dropped.</summary>
        internal void Remove(Entity entity)
        {
            if (entity.state == EntityState.New) Detach(entity);
            else entity.state = EntityState.Deleted;
        }

        internal void Detach(Entity entity)
        {
            lock (entities) entities.Remove(entity);
            entity.entitySet = null;
            entity.state = EntityState.Detached;
        }

        public IEnumerator GetEnumerator() => Entities.Where(e => e.state != EntityState.Deleted).GetEnumerator();
    }

    public sealed class EntitySet<TEntity> : EntitySet, IEnumerable<TEntity> where TEntity : Entity
    {
        internal EntitySet(EntitySetOperations operations) : base(typeof(TEntity), operations) { }

        public new IEnumerator<TEntity> GetEnumerator() => Entities.OfType<TEntity>().Where(e => e.state != EntityState.Deleted).GetEnumerator();
    }

    /// <summary>The entity sets of a context, one per entity type.</summary>
    public abstract class EntityContainer
    {
        readonly Dictionary<Type, EntitySet> sets = new Dictionary<Type, EntitySet>();

        protected void CreateEntitySet<TEntity>(EntitySetOperations setOperations) where TEntity : Entity
        {
            lock (sets) sets[typeof(TEntity)] = new EntitySet<TEntity>(setOperations) { Container = this };
        }

        public EntitySet<TEntity> GetEntitySet<TEntity>() where TEntity : Entity
            => (EntitySet<TEntity>)GetEntitySet(typeof(TEntity))
               ?? throw new InvalidOperationException("The container holds no entity set of " + typeof(TEntity).Name + ".");

        internal EntitySet GetEntitySet(Type entityType)
        {
            lock (sets) return sets.TryGetValue(entityType, out var set) ? set : null;
        }

        internal IEnumerable<EntitySet> EntitySets { get { lock (sets) return sets.Values.ToList(); } }
    }
}
