// Stand-in for the RIA data framework's server side: a domain service receives a change set and
// hands each change to its Insert/Update/Delete method of the entity's type.
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Objects;
using System.Linq;
using System.Reflection;

namespace System.ServiceModel.DomainServices.Server
{
    public enum DomainOperation { None, Query, Insert, Update, Delete, Invoke }

    /// <summary>One entity of a change set, with its original values (for updates).</summary>
    public sealed class ChangeSetEntry
    {
        public ChangeSetEntry(int id, object entity, object originalEntity, DomainOperation operation)
        {
            Id = id; Entity = entity; OriginalEntity = originalEntity; Operation = operation;
        }
        public int Id { get; }
        public object Entity { get; }
        public object OriginalEntity { get; }
        public DomainOperation Operation { get; }

        /// <summary>References to other new entities of the same change set: navigation name to entry id.</summary>
        public IDictionary<string, int> Associations { get; } = new Dictionary<string, int>();
    }

    public sealed class ChangeSet
    {
        public ChangeSet(IEnumerable<ChangeSetEntry> entries) { ChangeSetEntries = entries.ToList(); }
        public IList<ChangeSetEntry> ChangeSetEntries { get; }

        public T GetOriginal<T>(T clientEntity) where T : class
            => (T)ChangeSetEntries.FirstOrDefault(e => ReferenceEquals(e.Entity, clientEntity))?.OriginalEntity;
    }

    public abstract class DomainService : IDisposable
    {
        protected ChangeSet ChangeSet { get; private set; }

        /// <summary>Runs each change through the service's method for it, then persists the set.</summary>
        public virtual bool Submit(ChangeSet changeSet)
        {
            ChangeSet = changeSet;
            foreach (var entry in changeSet.ChangeSetEntries)
            {
                var name = entry.Operation + entry.Entity.GetType().Name;
                var method = GetType().GetMethod(name, BindingFlags.Instance | BindingFlags.Public, null, new[] { entry.Entity.GetType() }, null)
                    ?? throw new InvalidOperationException(GetType().Name + " has no operation " + name + ".");
                try { method.Invoke(this, new[] { entry.Entity }); }
                catch (TargetInvocationException e) { throw e.InnerException; }
            }
            return PersistChangeSet();
        }

        protected virtual bool PersistChangeSet() => true;

        public virtual void Dispose() { }
    }

    [AttributeUsage(AttributeTargets.Method)]
    public sealed class InvokeAttribute : Attribute
    {
        public bool HasSideEffects { get; set; }
    }

    [AttributeUsage(AttributeTargets.Property)]
    public sealed class IncludeAttribute : Attribute { }
}

namespace System.ServiceModel.DomainServices.Hosting
{
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class EnableClientAccessAttribute : Attribute { }
}

namespace System.ServiceModel.DomainServices.EntityFramework
{
    public static class ObjectContextExtensions
    {
        /// <summary>Attaches an updated entity; the properties whose values differ from the original are marked modified.</summary>
        public static void AttachAsModified<T>(this ObjectSet<T> objectSet, T current, T original) where T : class
        {
            objectSet.Attach(current);
            var entry = objectSet.Context.ObjectStateManager.GetObjectStateEntry(current);
            if (original == null)
            {
                entry.ChangeState(EntityState.Modified);
                return;
            }
            foreach (var member in entry.CurrentValues.DataRecordInfo.FieldMetadata)
            {
                var property = typeof(T).GetProperty(member.FieldType.Name);
                if (property != null && !Equals(property.GetValue(current), property.GetValue(original)))
                    entry.SetModifiedProperty(property.Name);
            }
        }
    }
}
