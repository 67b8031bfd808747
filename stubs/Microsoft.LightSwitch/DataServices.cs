// Stand-in for the application framework's runtime: data services, entity sets, queries and the
// DataWorkspace. A data service's store (its implementation) comes from the tier's data service
// factory; queries run by name through it, and saves send the tracked changes to it.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;
using Microsoft.LightSwitch.Details;
using Microsoft.LightSwitch.Details.Framework;
using Microsoft.LightSwitch.Details.Framework.Base;
using Microsoft.LightSwitch.Details.Framework.Server;
using Microsoft.LightSwitch.Framework;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Internal;
using Microsoft.LightSwitch.Runtime;

namespace Microsoft.LightSwitch
{
    /// <summary>Query operators of data service queries.</summary>
    public static class DataServiceQueryable
    {
        public static IDataServiceQueryable<T> Include<T>(this IDataServiceQueryable<T> query, string path)
            => Compose(query, q => q, path);

        public static IDataServiceQueryable<T> Where<T>(this IDataServiceQueryable<T> query, Expression<Func<T, bool>> predicate)
            => Compose(query, q => q.Where(predicate));

        public static IDataServiceQueryable<T> OrderBy<T, TKey>(this IDataServiceQueryable<T> query, Expression<Func<T, TKey>> key)
            => Compose(query, q => q.OrderBy(key));

        public static IDataServiceQueryable<T> OrderByDescending<T, TKey>(this IDataServiceQueryable<T> query, Expression<Func<T, TKey>> key)
            => Compose(query, q => q.OrderByDescending(key));

        public static IDataServiceQueryable<T> ThenBy<T, TKey>(this IDataServiceQueryable<T> query, Expression<Func<T, TKey>> key)
            => Compose(query, q => ((IOrderedQueryable<T>)q).ThenBy(key));

        public static IDataServiceQueryable<T> ThenByDescending<T, TKey>(this IDataServiceQueryable<T> query, Expression<Func<T, TKey>> key)
            => Compose(query, q => ((IOrderedQueryable<T>)q).ThenByDescending(key));

        public static IDataServiceQueryable<T> Take<T>(this IDataServiceQueryable<T> query, int count)
            => Compose(query, q => q.Take(count));

        public static IDataServiceQueryable<T> Skip<T>(this IDataServiceQueryable<T> query, int count)
            => Compose(query, q => q.Skip(count));

        static IDataServiceQueryable<T> Compose<T>(IDataServiceQueryable<T> query, Func<IQueryable<T>, IQueryable<T>> op, string include = null)
        {
            if (query is IComposableQuery<T> c) return c.With(op, include);
            return new LocalQuery<T>(query).With(op, include);
        }
    }
}

namespace Microsoft.LightSwitch.Runtime
{
    internal interface IComposableQuery<T>
    {
        IDataServiceQueryable<T> With(Func<IQueryable<T>, IQueryable<T>> op, string include);
    }

    /// <summary>
    /// Entities as a query that filters as the database does: a filter that meets a null
    /// (in SQL a comparison with NULL, here a NullReferenceException) does not match the row.
    /// </summary>
    internal sealed class StoreQuery<T> : IOrderedQueryable<T>, IQueryProvider
    {
        internal StoreQuery(Expression expression) { Expression = expression; }
        public Expression Expression { get; }
        public Type ElementType => typeof(T);
        public IQueryProvider Provider => this;
        public IQueryable<TElement> CreateQuery<TElement>(Expression expression) => new StoreQuery<TElement>(expression);
        public IQueryable CreateQuery(Expression expression) => ((IQueryProvider)new EnumerableQuery<T>(Expression)).CreateQuery(NullsDoNotMatch.Rewrite(expression));
        public TResult Execute<TResult>(Expression expression) => ((IQueryProvider)new EnumerableQuery<T>(Expression)).Execute<TResult>(NullsDoNotMatch.Rewrite(expression));
        public object Execute(Expression expression) => ((IQueryProvider)new EnumerableQuery<T>(Expression)).Execute(NullsDoNotMatch.Rewrite(expression));
        public IEnumerator<T> GetEnumerator() => ((IEnumerable<T>)new EnumerableQuery<T>(NullsDoNotMatch.Rewrite(Expression))).GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    sealed class NullsDoNotMatch : ExpressionVisitor
    {
        internal static Expression Rewrite(Expression expression) => new NullsDoNotMatch().Visit(expression);

        protected override Expression VisitMethodCall(MethodCallExpression node)
        {
            node = (MethodCallExpression)base.VisitMethodCall(node);
            if (node.Method.DeclaringType != typeof(Queryable) || node.Method.Name != "Where") return node;
            var predicate = (LambdaExpression)((UnaryExpression)node.Arguments[1]).Operand;
            var body = Expression.TryCatch(predicate.Body, Expression.Catch(typeof(NullReferenceException), Expression.Constant(false)));
            return node.Update(null, new[] { node.Arguments[0], Expression.Quote(Expression.Lambda(predicate.Type, body, predicate.Parameters)) });
        }
    }

    /// <summary>A query over entities already at hand (a navigation property's entities).</summary>
    public class LocalQuery<T> : IDataServiceQueryable<T>, IComposableQuery<T>
    {
        readonly IEnumerable<T> source;
        readonly Func<IQueryable<T>, IQueryable<T>> transform;
        public LocalQuery(IEnumerable<T> source, Func<IQueryable<T>, IQueryable<T>> transform = null) { this.source = source; this.transform = transform; }
        public IDataServiceQueryable<T> With(Func<IQueryable<T>, IQueryable<T>> op, string include)
            => new LocalQuery<T>(source, transform == null ? op : q => op(transform(q)));
        public Type ElementType => typeof(T);
        public IEnumerable<T> Execute()
        {
            var q = new StoreQuery<T>(Expression.Constant(source.ToList().AsQueryable()));
            return (transform == null ? q : transform(q)).ToList();
        }
        IEnumerable IDataServiceQueryable.Execute() => Execute();
        public IEnumerator<T> GetEnumerator() => Execute().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    /// <summary>A named query of a data service, with includes and operators applied to its results.</summary>
    public sealed class DataServiceQuery<T> : IDataServiceQueryable<T>, IComposableQuery<T> where T : class, IEntityObject
    {
        readonly DataServiceDetails service;
        readonly string queryName;
        readonly object[] parameters;
        readonly string[] includes;
        readonly Func<IQueryable<T>, IQueryable<T>> transform;

        internal DataServiceQuery(DataServiceDetails service, string queryName, object[] parameters, string[] includes = null, Func<IQueryable<T>, IQueryable<T>> transform = null)
        {
            this.service = service; this.queryName = queryName; this.parameters = parameters ?? new object[0];
            this.includes = includes ?? new string[0]; this.transform = transform;
        }

        public IDataServiceQueryable<T> With(Func<IQueryable<T>, IQueryable<T>> op, string include)
            => new DataServiceQuery<T>(service, queryName, parameters, include == null ? includes : includes.Concat(new[] { include }).ToArray(),
                transform == null ? op : q => op(transform(q)));

        public Type ElementType => typeof(T);

        public IEnumerable<T> Execute()
        {
            var q = new StoreQuery<T>(Expression.Constant(service.ExecuteQuery<T>(queryName, parameters, includes).AsQueryable()));
            return (transform == null ? q : transform(q)).ToList();
        }
        IEnumerable IDataServiceQueryable.Execute() => Execute();
        public IEnumerator<T> GetEnumerator() => Execute().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}

namespace Microsoft.LightSwitch.Framework
{
    internal interface IEntitySetInternal
    {
        IEntitySetDetails SetDetails { get; }
        Type EntityType { get; }
        DataServiceDetails DataServiceDetails { get; }
        void Track(EntityDetails details);
        void Forget(EntityDetails details);
        IEnumerable<EntityDetails> Tracked { get; }
    }

    /// <summary>The entities of one type in a data service.</summary>
    public sealed class EntitySet<TEntity> : ObjectWithDetails<EntitySet<TEntity>, EntitySetDetails<TEntity>>, IDataServiceQueryable<TEntity>, IEntitySetInternal
        where TEntity : class, IEntityObject
    {
        readonly List<EntityDetails> tracked = new List<EntityDetails>();

        internal EntitySet(string name, DataServiceDetails service) { details = new EntitySetDetails<TEntity>(name, service); }
        IEntitySetDetails IEntitySetInternal.SetDetails => Details;
        Type IEntitySetInternal.EntityType => typeof(TEntity);
        internal DataServiceDetails DataServiceDetails => Details.Service;
        DataServiceDetails IEntitySetInternal.DataServiceDetails => Details.Service;

        void IEntitySetInternal.Track(EntityDetails d) { lock (tracked) if (!tracked.Contains(d)) tracked.Add(d); }
        void IEntitySetInternal.Forget(EntityDetails d) { lock (tracked) tracked.Remove(d); }
        IEnumerable<EntityDetails> IEntitySetInternal.Tracked { get { lock (tracked) return tracked.ToList(); } }
        internal void Track(EntityDetails d) => ((IEntitySetInternal)this).Track(d);

        /// <summary>Creates a new entity in this set; it is inserted when the data service saves.</summary>
        public TEntity AddNew() => (TEntity)Runtime.Host.CreateNew(this);

        /// <summary>The set's entities, as the store holds them.</summary>
        public IDataServiceQueryable<TEntity> GetQuery() => new DataServiceQuery<TEntity>(Details.Service, Details.Name + "_All", null);

        public Type ElementType => typeof(TEntity);
        public IEnumerable<TEntity> Execute() => GetQuery().Execute();
        IEnumerable IDataServiceQueryable.Execute() => Execute();
        public IEnumerator<TEntity> GetEnumerator() => Execute().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    /// <summary>The entities of a navigation property.</summary>
    public sealed class EntityCollection<T> : IEnumerable<T> where T : class, IEntityObject
    {
        readonly Func<IEnumerable<T>> items;
        internal EntityCollection(Func<IEnumerable<T>> items) { this.items = items; }
        public int Count => items().Count();
        public IEnumerator<T> GetEnumerator() => items().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}

namespace Microsoft.LightSwitch.Framework.Base
{
    public abstract class DataService<TDataService, TDetails> : ObjectWithDetails<TDataService, TDetails>, IDataService
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
    {
        protected DataService()
        {
            details = new TDetails();
            details.Attach((TDataService)this);
        }

        IDataServiceDetails IDataService.Details => details;

        /// <summary>Saves the data service's changes.</summary>
        public void SaveChanges() => details.SaveChanges();
    }

    public abstract class DataWorkspace<TDataWorkspace, TDetails> : ObjectWithDetails<TDataWorkspace, TDetails>, IDataWorkspace
        where TDataWorkspace : DataWorkspace<TDataWorkspace, TDetails>
        where TDetails : DataWorkspaceDetails<TDataWorkspace, TDetails>, new()
    {
        protected DataWorkspace()
        {
            details = new TDetails();
            details.workspace = (TDataWorkspace)this;
        }

        IDataWorkspaceDetails IDataWorkspace.Details => details;
    }
}

namespace Microsoft.LightSwitch.Details.Framework.Base
{
    /// <summary>Common part of a data service's details: its store, entity sets, queries and saves.</summary>
    public abstract class DataServiceDetails : IDataServiceDetails
    {
        IDataServiceImplementation implementation;
        internal IDataWorkspace dataWorkspace;
        internal readonly List<IEntitySetInternal> entitySets = new List<IEntitySetInternal>();

        internal abstract IDataService Owner { get; }
        public abstract string Name { get; }
        public IDataWorkspace DataWorkspace => dataWorkspace;

        internal IDataServiceImplementation Implementation => implementation ?? (implementation = CreateImplementation());
        internal abstract IDataServiceImplementation CreateImplementation();

        internal EntitySet<TEntity> SetOf<TEntity>() where TEntity : class, IEntityObject
        {
            EnsureSets();
            return entitySets.OfType<EntitySet<TEntity>>().FirstOrDefault();
        }

        internal abstract void EnsureSets();

        /// <summary>Runs a named query: the server checks and preprocessing run where the service has them.</summary>
        internal List<T> ExecuteQuery<T>(string queryName, object[] parameters, IEnumerable<string> includes) where T : class, IEntityObject
            => ServerPipeline.Query<T>(this, queryName, parameters, () =>
            {
                var set = Host.SetOf<T>(this);
                return Implementation.ExecuteQuery(queryName, parameters, includes).Cast<IEntityImplementation>()
                    .Select(i => (T)Host.Wrap(typeof(T), i, set)).ToList();
            });

        internal IEnumerable<EntityDetails> Changes
        {
            get
            {
                EnsureSets();
                return entitySets.SelectMany(s => s.Tracked)
                    .Where(d => d.EntityState == EntityState.Added || d.EntityState == EntityState.Modified || d.EntityState == EntityState.Deleted).ToList();
            }
        }

        public bool HasChanges => Changes.Any();

        public void SaveChanges() => ServerPipeline.Save(this, Changes.ToList());

        internal void Store(List<EntityDetails> changes)
        {
            Implementation.SaveChanges(
                changes.Where(d => d.EntityState == EntityState.Added).Select(d => d.Implementation).ToList(),
                changes.Where(d => d.EntityState == EntityState.Modified).Select(d => d.Implementation).ToList(),
                changes.Where(d => d.EntityState == EntityState.Deleted).Select(d => d.Implementation).ToList());
            foreach (var d in changes) d.AcceptChanges();
        }
    }

    public abstract class DataServiceDetails<TDataService, TDetails> : DataServiceDetails
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
    {
        internal TDataService dataService;
        internal override IDataService Owner => dataService;
        public override string Name => typeof(TDataService).Name;

        internal void Attach(TDataService service) => dataService = service;

        internal static IEnumerable<object> Entries
        {
            get { EntryRegistry<TDetails>.Ensure(); return EntryRegistry<TDetails>.Entries; }
        }

        internal override IDataServiceImplementation CreateImplementation()
            => Host.DataServiceFactory.CreateDataServiceImplementation<TDataService>(dataService);

        internal override void EnsureSets()
        {
            foreach (var e in Entries.OfType<IEntitySetEntry<TDetails>>()) e.SetFor((TDetails)(object)this);
        }

        public static EntitySet<TEntity> GetValue<TEntity>(TDataService dataService, DataServiceEntitySetProperty<TDataService, TDetails, TEntity>.Entry entry)
            where TEntity : class, IEntityObject
            => entry.SetFor(dataService.Details);
    }

    public abstract class DataServiceDetails<TDataService, TDetails, TPropertySet, TMethodSet> : DataServiceDetails<TDataService, TDetails>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
        where TPropertySet : DataServicePropertySet<TDataService, TDetails>, new()
        where TMethodSet : DataServiceMethodSet<TDataService, TDetails>, new()
    {
        TPropertySet properties;
        TMethodSet methods;
        public TPropertySet Properties => properties ?? (properties = new TPropertySet { details = (TDetails)(object)this });
        public TMethodSet Methods => methods ?? (methods = new TMethodSet { details = (TDetails)(object)this });
    }

    public abstract class DataServicePropertySet<TDataService, TDetails>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
    {
        internal TDetails details;
        protected object GetItem(object entry) => entry is IEntitySetEntry<TDetails> e ? e.PropertyFor(details) : null;
    }

    public abstract class DataServiceMethodSet<TDataService, TDetails>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
    {
        internal TDetails details;
        protected object GetItem(object entry) => entry is IQueryMethodEntry<TDetails> e ? e.MethodFor(details) : null;
    }

    /// <summary>A prepared call of a data service method.</summary>
    public sealed class MethodInvocation<TObject, TDetails, TResult>
    {
        readonly Func<TResult> run;
        internal MethodInvocation(Func<TResult> run) { this.run = run; }
        public TResult Execute() => run();
    }

    public abstract class DataWorkspaceDetails : IDataWorkspaceDetails
    {
        internal readonly List<IDataService> services = new List<IDataService>();
        internal abstract IDataWorkspace Workspace { get; }

        /// <summary>All data services of the workspace (each is made on first use).</summary>
        internal abstract IEnumerable<IDataService> AllServices();

        public IEnumerable<IDataService> DataServices { get { lock (services) return services.ToList(); } }
        public bool HasChanges => DataServices.Any(s => s.Details.HasChanges);

        /// <summary>Saves each data service that has changes.</summary>
        public void SaveChanges()
        {
            foreach (var s in DataServices.Where(s => s.Details.HasChanges)) s.Details.SaveChanges();
        }
    }

    public abstract class DataWorkspaceDetails<TDataWorkspace, TDetails> : DataWorkspaceDetails
        where TDataWorkspace : DataWorkspace<TDataWorkspace, TDetails>
        where TDetails : DataWorkspaceDetails<TDataWorkspace, TDetails>, new()
    {
        internal TDataWorkspace workspace;
        internal override IDataWorkspace Workspace => workspace;

        internal override IEnumerable<IDataService> AllServices()
        {
            EntryRegistry<TDetails>.Ensure();
            return EntryRegistry<TDetails>.Entries.OfType<IDataServiceEntry<TDetails>>().Select(e => e.ServiceFor((TDetails)(object)this)).ToList();
        }

        public static TDataService GetValue<TDataService>(TDataWorkspace workspace, DataWorkspaceDataServiceProperty<TDataWorkspace, TDetails, TDataService>.Entry entry)
            where TDataService : class, IDataService
            => entry.ServiceFor(workspace.Details);
    }

    public abstract class DataWorkspaceDetails<TDataWorkspace, TDetails, TPropertySet> : DataWorkspaceDetails<TDataWorkspace, TDetails>
        where TDataWorkspace : DataWorkspace<TDataWorkspace, TDetails>
        where TDetails : DataWorkspaceDetails<TDataWorkspace, TDetails>, new()
        where TPropertySet : DataWorkspacePropertySet<TDataWorkspace, TDetails>, new()
    {
        TPropertySet properties;
        public TPropertySet Properties => properties ?? (properties = new TPropertySet { details = (TDetails)(object)this });
    }

    public abstract class DataWorkspacePropertySet<TDataWorkspace, TDetails>
        where TDataWorkspace : DataWorkspace<TDataWorkspace, TDetails>
        where TDetails : DataWorkspaceDetails<TDataWorkspace, TDetails>, new()
    {
        internal TDetails details;
        protected object GetItem(object entry) => entry is IDataServiceEntry<TDetails> e ? e.PropertyFor(details) : null;
    }

    internal interface IEntitySetEntry<TDetails>
    {
        object PropertyFor(TDetails details);
        void SetFor(TDetails details);
    }

    internal interface IQueryMethodEntry<TDetails>
    {
        object MethodFor(TDetails details);
    }

    internal interface IDataServiceEntry<TDetails>
    {
        object PropertyFor(TDetails details);
        IDataService ServiceFor(TDetails details);
    }
}

namespace Microsoft.LightSwitch.Details.Framework
{
    public abstract class EntitySetDetails : IEntitySetDetails
    {
        internal EntitySetDetails(string name, DataServiceDetails service) { Name = name; Service = service; }
        internal DataServiceDetails Service { get; }
        public string Name { get; }
        public IDataService DataService => Service.Owner;
    }

    /// <summary>The details of an entity set: its name and data service.</summary>
    public sealed class EntitySetDetails<TEntity> : EntitySetDetails where TEntity : class, IEntityObject
    {
        internal EntitySetDetails(string name, DataServiceDetails service) : base(name, service) { }
    }

    public sealed class DataServiceEntitySetProperty<TDataService, TDetails, TEntity>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
        where TEntity : class, IEntityObject
    {
        internal DataServiceEntitySetProperty(EntitySet<TEntity> set) { Value = set; }
        public EntitySet<TEntity> Value { get; }
        public string Name => Value.Details.Name;

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IEntitySetEntry<TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub) : base(name, stub) { }

            internal DataServiceEntitySetProperty<TDataService, TDetails, TEntity> PropertyFor(TDetails d)
                => (DataServiceEntitySetProperty<TDataService, TDetails, TEntity>)GetItem(d, () =>
                {
                    var set = new EntitySet<TEntity>(Name, d);
                    d.entitySets.Add(set);
                    return new DataServiceEntitySetProperty<TDataService, TDetails, TEntity>(set);
                });

            internal EntitySet<TEntity> SetFor(TDetails d) => PropertyFor(d).Value;
            object IEntitySetEntry<TDetails>.PropertyFor(TDetails d) => PropertyFor(d);
            void IEntitySetEntry<TDetails>.SetFor(TDetails d) => PropertyFor(d);
        }
    }

    /// <summary>A query that returns one entity (by key).</summary>
    public sealed class CreateScalarQueryMethod<TDataService, TDetails, TEntity>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
        where TEntity : class, IEntityObject
    {
        readonly TDetails details;
        readonly string name;
        internal CreateScalarQueryMethod(TDetails details, string name) { this.details = details; this.name = name; }

        public MethodInvocation<TDataService, TDetails, TEntity> CreateInvocation(params object[] args)
            => new MethodInvocation<TDataService, TDetails, TEntity>(() =>
            {
                var results = new DataServiceQuery<TEntity>(details, name, args).Execute();
                return name.EndsWith("_SingleOrDefault") ? results.SingleOrDefault() : results.Single();
            });

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IQueryMethodEntry<TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub) : base(name, stub) { }
            object IQueryMethodEntry<TDetails>.MethodFor(TDetails d) => GetItem(d, () => new CreateScalarQueryMethod<TDataService, TDetails, TEntity>(d, Name));
        }
    }

    /// <summary>A query that returns entities.</summary>
    public sealed class CreateQueryMethod<TDataService, TDetails, TEntity>
        where TDataService : DataService<TDataService, TDetails>
        where TDetails : DataServiceDetails<TDataService, TDetails>, new()
        where TEntity : class, IEntityObject
    {
        readonly TDetails details;
        readonly string name;
        internal CreateQueryMethod(TDetails details, string name) { this.details = details; this.name = name; }

        public MethodInvocation<TDataService, TDetails, IDataServiceQueryable<TEntity>> CreateInvocation(params object[] args)
            => new MethodInvocation<TDataService, TDetails, IDataServiceQueryable<TEntity>>(() => new DataServiceQuery<TEntity>(details, name, args));

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IQueryMethodEntry<TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub) : base(name, stub) { }
            object IQueryMethodEntry<TDetails>.MethodFor(TDetails d) => GetItem(d, () => new CreateQueryMethod<TDataService, TDetails, TEntity>(d, Name));
        }
    }

    public sealed class DataWorkspaceDataServiceProperty<TDataWorkspace, TDetails, TDataService>
        where TDataWorkspace : DataWorkspace<TDataWorkspace, TDetails>
        where TDetails : DataWorkspaceDetails<TDataWorkspace, TDetails>, new()
        where TDataService : class, IDataService
    {
        internal DataWorkspaceDataServiceProperty(TDataService value) { Value = value; }
        public TDataService Value { get; }

        public sealed class Data : DetailsData { }

        public sealed class Entry : MemberEntry<TDetails, Data>, IDataServiceEntry<TDetails>
        {
            public Entry(string name, DetailsStub<TDetails, Data> stub) : base(name, stub) { }

            internal DataWorkspaceDataServiceProperty<TDataWorkspace, TDetails, TDataService> PropertyFor(TDetails d)
                => (DataWorkspaceDataServiceProperty<TDataWorkspace, TDetails, TDataService>)GetItem(d, () =>
                {
                    var service = (TDataService)Host.DataServiceFactory.CreateDataService(typeof(TDataService));
                    ((DataServiceDetails)service.Details).dataWorkspace = d.workspace;
                    lock (d.services) d.services.Add(service);
                    return new DataWorkspaceDataServiceProperty<TDataWorkspace, TDetails, TDataService>(service);
                });

            internal TDataService ServiceFor(TDetails d) => PropertyFor(d).Value;
            object IDataServiceEntry<TDetails>.PropertyFor(TDetails d) => PropertyFor(d);
            IDataService IDataServiceEntry<TDetails>.ServiceFor(TDetails d) => ServiceFor(d);
        }
    }
}
