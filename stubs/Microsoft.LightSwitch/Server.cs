// Stand-in for the application framework's runtime: the server pipeline. A server data service's
// generated DetailsClass declares entries for its entity sets, SaveChanges and queries; the pipeline
// runs their permission checks, validation, preprocessing and save hooks in the framework's order.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Runtime.CompilerServices;
using Microsoft.LightSwitch.Details;
using Microsoft.LightSwitch.Details.Framework.Base;
using Microsoft.LightSwitch.Details.Framework.Server;
using Microsoft.LightSwitch.Runtime;

namespace Microsoft.LightSwitch.Framework.Base
{
    /// <summary>The running application of the current tier.</summary>
    public static class ApplicationProvider
    {
        internal static IModule Client, Server;
        public static IModule Current => Host.InServer ? Server : Client;
    }
}

namespace Microsoft.LightSwitch.Details.Framework.Server
{
    internal static class ServerEntries
    {
        static readonly Dictionary<Type, List<object>> entries = new Dictionary<Type, List<object>>();

        internal static void Add(Type service, object entry)
        {
            lock (entries)
            {
                if (!entries.TryGetValue(service, out var list)) entries[service] = list = new List<object>();
                list.Add(entry);
            }
        }

        /// <summary>The entries of a server data service (its generated DetailsClass declares them).</summary>
        internal static List<object> For(Type service)
        {
            var details = service.GetNestedType("DetailsClass", BindingFlags.Public | BindingFlags.NonPublic);
            if (details != null) RuntimeHelpers.RunClassConstructor(details.TypeHandle);
            lock (entries) return entries.TryGetValue(service, out var list) ? list : null;
        }
    }

    internal interface ISetEntry
    {
        string Name { get; }
        Type EntityType { get; }
        bool CanInsert(object service);
        bool CanUpdate(object service);
        bool CanDelete(object service);
        bool CanRead(object service);
        void Before(object service, object entity, EntityState state);
        void After(object service, object entity, EntityState state);
        void Validate(object service, object entity, EntitySetValidationResultsBuilder results);
    }

    internal interface IOperation
    {
        string Name { get; }
        bool CanExecute(object service);
        void Executing(object service, object[] args);
        void Executed(object service, object[] args);
        void Failed(object service, object[] args, Exception error);
    }

    internal interface IQueryOperation : IOperation
    {
        System.Linq.IQueryable Preprocess(object service, object[] args);
    }

    public sealed class EntitySetEntry<TService, TEntity> : ISetEntry
    {
        readonly Func<TService, bool> canInsert, canUpdate, canDelete, canRead;
        readonly Action<TService, TEntity> inserting, inserted, updating, updated, deleting, deleted;
        readonly Action<TService, TEntity, EntitySetValidationResultsBuilder> validate;

        public EntitySetEntry(string name, Func<TService, bool> canInsert, Func<TService, bool> canUpdate, Func<TService, bool> canDelete, Func<TService, bool> canRead,
            Action<TService, TEntity> inserting, Action<TService, TEntity> inserted, Action<TService, TEntity> updating, Action<TService, TEntity> updated,
            Action<TService, TEntity> deleting, Action<TService, TEntity> deleted, Action<TService, TEntity, EntitySetValidationResultsBuilder> validate)
        {
            Name = name; this.canInsert = canInsert; this.canUpdate = canUpdate; this.canDelete = canDelete; this.canRead = canRead;
            this.inserting = inserting; this.inserted = inserted; this.updating = updating; this.updated = updated;
            this.deleting = deleting; this.deleted = deleted; this.validate = validate;
            ServerEntries.Add(typeof(TService), this);
        }

        public string Name { get; }
        Type ISetEntry.EntityType => typeof(TEntity);
        bool ISetEntry.CanInsert(object s) => canInsert((TService)s);
        bool ISetEntry.CanUpdate(object s) => canUpdate((TService)s);
        bool ISetEntry.CanDelete(object s) => canDelete((TService)s);
        bool ISetEntry.CanRead(object s) => canRead((TService)s);

        void ISetEntry.Before(object s, object e, EntityState state)
            => (state == EntityState.Added ? inserting : state == EntityState.Modified ? updating : deleting)((TService)s, (TEntity)e);

        void ISetEntry.After(object s, object e, EntityState state)
            => (state == EntityState.Added ? inserted : state == EntityState.Modified ? updated : deleted)((TService)s, (TEntity)e);

        void ISetEntry.Validate(object s, object e, EntitySetValidationResultsBuilder results) => validate((TService)s, (TEntity)e, results);
    }

    public class OperationEntry<TService> : IOperation
    {
        readonly Func<TService, bool, bool> canExecute;
        readonly Action<TService, object[]> executing, executed;
        readonly Action<TService, object[], Exception> failed;

        public OperationEntry(string name, Func<TService, bool, bool> canExecute, Action<TService, object[]> executing,
            Action<TService, object[]> executed, Action<TService, object[], Exception> failed)
        {
            Name = name; this.canExecute = canExecute; this.executing = executing; this.executed = executed; this.failed = failed;
            ServerEntries.Add(typeof(TService), this);
        }

        public string Name { get; }
        bool IOperation.CanExecute(object s) => canExecute((TService)s, true);
        void IOperation.Executing(object s, object[] args) => executing((TService)s, args);
        void IOperation.Executed(object s, object[] args) => executed((TService)s, args);
        void IOperation.Failed(object s, object[] args, Exception error) => failed((TService)s, args, error);
    }

    public sealed class QueryOperationEntry<TService, TEntity> : OperationEntry<TService>, IQueryOperation
    {
        readonly Func<TService, object[], System.Linq.IQueryable> preprocess;

        public QueryOperationEntry(string name, Func<TService, bool, bool> canExecute, Action<TService, object[]> executing,
            Action<TService, object[]> executed, Action<TService, object[], Exception> failed, Func<TService, object[], System.Linq.IQueryable> preprocessQuery)
            : base(name, canExecute, executing, executed, failed)
        {
            preprocess = preprocessQuery;
        }

        System.Linq.IQueryable IQueryOperation.Preprocess(object s, object[] args) => preprocess((TService)s, args);
    }

    /// <summary>Runs queries and saves of a data service through its server entries.</summary>
    internal static class ServerPipeline
    {
        static List<object> EntriesOf(DataServiceDetails service)
            => Host.InServer ? ServerEntries.For(service.Owner.GetType()) : null;

        internal static List<T> Query<T>(DataServiceDetails service, string queryName, object[] parameters, Func<List<T>> run)
        {
            var entries = EntriesOf(service);
            if (entries == null) return run();
            var owner = service.Owner;
            var query = entries.OfType<IQueryOperation>().FirstOrDefault(e => e.Name == queryName);
            var set = entries.OfType<ISetEntry>().FirstOrDefault(e => e.EntityType == typeof(T));
            if (set != null && !set.CanRead(owner))
                throw new UnauthorizedAccessException("You do not have permission to read " + set.Name + ".");
            if (query != null && !query.CanExecute(owner))
                throw new UnauthorizedAccessException("You do not have permission to execute " + queryName + ".");
            query?.Executing(owner, parameters);
            try
            {
                var results = run();
                // In this stub the query runs first, and PreprocessQuery then filters the loaded
                // results in memory. In LightSwitch, PreprocessQuery instead adds to the query
                // before it runs against the data source.
                var list = query == null ? results
                    : query.Preprocess(owner, parameters.Concat(new object[] { results.AsQueryable() }).ToArray()).Cast<T>().ToList();
                query?.Executed(owner, parameters);
                return list;
            }
            catch (Exception e)
            {
                query?.Failed(owner, parameters, e);
                throw;
            }
        }

        internal static void Save(DataServiceDetails service, List<EntityDetails> changes)
        {
            var entries = EntriesOf(service);
            if (entries == null)
            {
                Validate(changes, null, null);
                service.Store(changes);
                return;
            }
            var owner = service.Owner;
            var save = entries.OfType<IOperation>().FirstOrDefault(e => e.Name == "SaveChanges" && !(e is IQueryOperation));
            var args = new object[0];
            if (save != null && !save.CanExecute(owner))
                throw new UnauthorizedAccessException("You do not have permission to save " + service.Name + ".");
            save?.Executing(owner, args);
            try
            {
                var states = changes.ToDictionary(d => d, d => d.EntityState);
                foreach (var d in changes)
                {
                    var set = SetEntry(entries, d);
                    if (set == null) continue;
                    var allowed = d.EntityState == EntityState.Added ? set.CanInsert(owner)
                        : d.EntityState == EntityState.Modified ? set.CanUpdate(owner) : set.CanDelete(owner);
                    if (!allowed)
                        throw new UnauthorizedAccessException("You do not have permission to " +
                            (d.EntityState == EntityState.Added ? "insert into " : d.EntityState == EntityState.Modified ? "update " : "delete from ") + set.Name + ".");
                }
                Validate(changes, entries, owner);
                foreach (var d in changes) SetEntry(entries, d)?.Before(owner, d.Entity, states[d]);
                service.Store(changes);
                foreach (var d in changes) SetEntry(entries, d)?.After(owner, d.Entity, states[d]);
                save?.Executed(owner, args);
            }
            catch (Exception e)
            {
                save?.Failed(owner, args, e);
                throw;
            }
        }

        static ISetEntry SetEntry(List<object> entries, EntityDetails d)
            => entries.OfType<ISetEntry>().FirstOrDefault(e => e.EntityType == d.Entity.GetType());

        /// <summary>Entity rules, and the server's entity set rules; errors stop the save.</summary>
        static void Validate(List<EntityDetails> changes, List<object> entries, object owner)
        {
            var errors = new List<ValidationResult>();
            foreach (var d in changes.Where(c => c.EntityState != EntityState.Deleted))
            {
                var results = d.ValidationResults.ToList();
                var set = entries == null ? null : SetEntry(entries, d);
                if (set != null)
                {
                    var b = new EntitySetValidationResultsBuilder(d.Entity);
                    set.Validate(owner, d.Entity, b);
                    results.AddRange(b.Results);
                }
                if (!d.AllowsSaveWithErrors) errors.AddRange(results.Where(r => r.Severity == ValidationSeverity.Error));
            }
            if (errors.Count > 0)
                throw new ValidationException(string.Join(Environment.NewLine, errors.Select(e => e.Message)), errors);
        }
    }
}

namespace Microsoft.LightSwitch.Runtime
{
    /// <summary>Relationships across data sources, as the application's model declares them: the
    /// dependent's key property holds the principal's key property.</summary>
    internal static class VirtualRelationships
    {
        static Model.VirtualRelationship Find(System.Func<Model.VirtualRelationship, bool> match)
            => Model.ApplicationDefinition.Current?.Relationships.FirstOrDefault(match)
               ?? throw new NotSupportedException("The application's model declares no such relationship.");

        static object Get(object entity, string property) => entity.GetType().GetProperty(property).GetValue(entity);

        /// <summary>The entities of type T in the entity's DataWorkspace: stored, and added there since.</summary>
        static IEnumerable<T> All<T>(EntityDetails d) where T : class, IEntityObject
        {
            var workspace = d.EntitySetDetails?.DataService.Details.DataWorkspace;
            var set = workspace == null ? null : Host.SetIn<T>(workspace);
            if (set == null) return Enumerable.Empty<T>();
            var added = ((Framework.IEntitySetInternal)set).Tracked.Where(t => t.EntityState == EntityState.Added).Select(t => (T)t.Entity);
            return set.Execute().Concat(added).Where(e => e.Details.EntityState != EntityState.Deleted).ToList();
        }

        internal static IEnumerable<T> Collection<T>(EntityDetails d, string navigation) where T : class, IEntityObject
        {
            var r = Find(x => x.Principal == d.Entity.GetType().Name && x.PrincipalNavigation == navigation);
            var key = Get(d.Entity, r.PrincipalKey);
            return key == null ? Enumerable.Empty<T>() : All<T>(d).Where(e => Equals(Get(e, r.DependentKey), key)).ToList();
        }

        internal static T Reference<T>(EntityDetails d, string navigation) where T : class, IEntityObject
        {
            var r = Find(x => x.Dependent == d.Entity.GetType().Name && x.DependentNavigation == navigation);
            var key = Get(d.Entity, r.DependentKey);
            return key == null ? null : All<T>(d).FirstOrDefault(e => Equals(Get(e, r.PrincipalKey), key));
        }

        internal static void SetReference(EntityDetails d, string navigation, IEntityObject value)
        {
            var r = Find(x => x.Dependent == d.Entity.GetType().Name && x.DependentNavigation == navigation);
            d.Entity.GetType().GetProperty(r.DependentKey).SetValue(d.Entity, value == null ? null : Get(value, r.PrincipalKey));
        }
    }
}
