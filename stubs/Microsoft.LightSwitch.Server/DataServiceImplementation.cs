// Stand-in for the application framework's server runtime: the stores behind the server data
// services. The server-generated code's implementations run over a real Entity Framework 4
// ObjectContext; its rows are kept in PostgreSQL (PostgresStore), as no EF4 provider runs here.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Configuration;
using System.Data;
using DataState = System.Data.EntityState;
using System.Data.EntityClient;
using System.Data.Metadata.Edm;
using System.Data.Objects;
using System.IO;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;
using System.Xml;
using Microsoft.LightSwitch.Internal;
using Microsoft.LightSwitch.Runtime;

namespace Microsoft.LightSwitch.ServerGenerated.Implementation
{
    /// <summary>Common part of the stores over an ObjectContext.</summary>
    public abstract class ObjectContextDataServiceImplementation<TObjectContext> : IDataServiceImplementation
        where TObjectContext : ObjectContext
    {
        TObjectContext context;
        string storeModel;

        static ObjectContextDataServiceImplementation() => EntityFrameworkResources.Install();

        protected ObjectContextDataServiceImplementation(IDataService dataService) { DataService = dataService; }

        protected IDataService DataService { get; }

        /// <summary>The name of the connection string the store's rows are reached by.</summary>
        internal string StoreConnectionName { get; private set; }

        public TObjectContext ObjectContext
        {
            get
            {
                if (context == null)
                {
                    context = CreateObjectContext();
                    context.ContextOptions.LazyLoadingEnabled = false;
                    context.MetadataWorkspace.LoadFromAssembly(context.GetType().Assembly);
                    if (!context.MetadataWorkspace.TryGetItemCollection(DataSpace.SSpace, out _))
                        using (var stream = GetType().Assembly.GetManifestResourceStream(storeModel))
                        using (var reader = XmlReader.Create(stream))
                            context.MetadataWorkspace.RegisterItemCollection(new StoreItemCollection(new[] { reader }));
                }
                return context;
            }
        }

        protected abstract TObjectContext CreateObjectContext();

        protected abstract IEntityImplementation CreateEntityImplementation<T>() where T : class;

        protected virtual object CreateObject(Type type) => Activator.CreateInstance(type);

        internal object NewObject(Type type) => CreateObject(type);

        /// <summary>The EF connection string: the model from this assembly's resources, the rows from the named connection.</summary>
        protected string GetEntityConnectionString(string connectionStringName, string metadata, string providerName)
        {
            StoreConnectionName = connectionStringName;
            var ssdl = metadata.Split('|').First(m => m.EndsWith(".ssdl"));
            storeModel = ssdl.Substring(ssdl.LastIndexOf('/') + 1);
            var assembly = GetType().Assembly.GetName().Name;
            return new EntityConnectionStringBuilder
            {
                Metadata = metadata.Replace("res://*/", "res://" + assembly + "/"),
                Provider = providerName,
                ProviderConnectionString = "",
            }.ToString();
        }

        internal string StoreConnectionString
            => ConfigurationManager.ConnectionStrings[StoreConnectionName]?.ConnectionString
               ?? throw new InvalidOperationException("No connection string named " + StoreConnectionName + " is configured.");

        /// <summary>Runs the implementation's query method of the given name.</summary>
        public IQueryable<T> GetQuery<T>(string queryName, params object[] parameters)
        {
            var method = GetType().GetMethod(queryName, BindingFlags.Instance | BindingFlags.Public)
                ?? throw new InvalidOperationException(GetType().Name + " has no query " + queryName + ".");
            try { return (IQueryable<T>)method.Invoke(this, parameters); }
            catch (TargetInvocationException e) { throw e.InnerException; }
        }

        IEntityImplementation IDataServiceImplementation.CreateEntityImplementation<T>() => CreateEntityImplementation<T>();

        IEnumerable IDataServiceImplementation.ExecuteQuery(string queryName, object[] parameters, IEnumerable<string> includes)
            => GetQuery<object>(queryName, parameters).ToList();

        public abstract void SaveChanges(IEnumerable<IEntityImplementation> added, IEnumerable<IEntityImplementation> modified, IEnumerable<IEntityImplementation> deleted);

        /// <summary>Puts the framework's changes into the ObjectContext's states.</summary>
        internal void Track(IEnumerable<IEntityImplementation> added, IEnumerable<IEntityImplementation> deleted)
        {
            foreach (var e in added)
            {
                var state = ObjectContext.ObjectStateManager.TryGetObjectStateEntry(e, out var entry) ? entry.State : DataState.Detached;
                if (state == DataState.Detached) ObjectContext.AddObject(PostgresStore.SetOf(ObjectContext, e.GetType()), e);
                else if (state != DataState.Added) ObjectContext.ObjectStateManager.ChangeObjectState(e, DataState.Added);
            }
            foreach (var e in deleted)
            {
                if (!ObjectContext.ObjectStateManager.TryGetObjectStateEntry(e, out var entry))
                {
                    ObjectContext.AttachTo(PostgresStore.SetOf(ObjectContext, e.GetType()), e);
                    entry = ObjectContext.ObjectStateManager.GetObjectStateEntry(e);
                }
                if (entry.State != DataState.Deleted) ObjectContext.DeleteObject(e);
            }
        }
    }

    /// <summary>A server data service's store: an EF4 ObjectContext over PostgreSQL tables.</summary>
    public abstract class DataServiceImplementation<TObjectContext> : ObjectContextDataServiceImplementation<TObjectContext>
        where TObjectContext : ObjectContext
    {
        protected DataServiceImplementation(IDataService dataService) : base(dataService) { }

        /// <summary>The entities of an entity set ("[Customers]"), loaded from the store into the context.</summary>
        protected IEnumerable<T> CreateQuery<T>(string entitySetExpression)
        {
            // Unlike an Entity Framework ObjectQuery, which turns the filters composed on it into
            // SQL run against the database when it is enumerated, this query runs every filter,
            // sort and paging step in memory, over what PostgresStore.Stored returns after
            // PostgresStore.Load.
            PostgresStore.Load(ObjectContext, StoreConnectionString, NewObject);
            return new StoreQuery<T>(Expression.Constant(PostgresStore.Stored<T>(ObjectContext, entitySetExpression.Trim('[', ']')).AsQueryable()));
        }

        public override void SaveChanges(IEnumerable<IEntityImplementation> added, IEnumerable<IEntityImplementation> modified, IEnumerable<IEntityImplementation> deleted)
        {
            Track(added, deleted);
            PostgresStore.Save(ObjectContext, StoreConnectionString);
        }
    }

    /// <summary>Installs Entity Framework 4's resources, which Mono's System.Data.Entity lacks, from EF 6.1.3.</summary>
    internal static class EntityFrameworkResources
    {
        static bool installed;

        internal static void Install()
        {
            if (installed) return;
            installed = true;
            var folder = AppDomain.CurrentDomain.BaseDirectory;
            if (!File.Exists(Path.Combine(folder, "EntityFramework.dll"))) folder = Path.GetDirectoryName(typeof(EntityFrameworkResources).Assembly.Location);
            Assembly ef = null, sql = null;
            AppDomain.CurrentDomain.ResourceResolve += (sender, e) =>
            {
                if (!e.Name.StartsWith("System.Data.Resources.")) return null;
                if (e.Name.Contains("SqlClient"))
                    return sql ?? (sql = Assembly.LoadFrom(Path.Combine(folder, "EntityFramework.SqlServer.dll")));
                return ef ?? (ef = Assembly.LoadFrom(Path.Combine(folder, "EntityFramework.dll")));
            };
        }
    }
}
