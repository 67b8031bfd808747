// Stand-in for the application framework's server runtime: the store of a data service reached
// through an OData list service (a DataServiceContext). The server-generated code converts between
// its entities (held in an EF4 ObjectContext) and the service's items; queries and saves go through
// the DataServiceContext with those conversions.
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data.Objects;
using System.Data.Services.Client;
using System.Linq;
using System.Reflection;
using Microsoft.LightSwitch.Internal;

namespace Microsoft.LightSwitch.ServerGenerated.Implementation
{
    public abstract class AstoriaDataServiceImplementation<TObjectContext, TDataServiceContext> : ObjectContextDataServiceImplementation<TObjectContext>
        where TObjectContext : ObjectContext
        where TDataServiceContext : DataServiceContext
    {
        TDataServiceContext service;

        protected AstoriaDataServiceImplementation(IDataService dataService) : base(dataService) { }

        /// <summary>The name of the connection string holding the site's address.</summary>
        protected abstract string WebConfigurationConnectionStringName { get; }

        TDataServiceContext Service
        {
            get
            {
                if (service != null) return service;
                var site = ConfigurationManager.ConnectionStrings[WebConfigurationConnectionStringName]?.ConnectionString
                           ?? throw new InvalidOperationException("No connection string named " + WebConfigurationConnectionStringName + " is configured.");
                var root = new Uri(new Uri(site.EndsWith("/") ? site : site + "/"), "_vti_bin/listdata.svc/");
                service = (TDataServiceContext)Activator.CreateInstance(typeof(TDataServiceContext), root);
                service.MergeOption = System.Data.Services.Client.MergeOption.OverwriteChanges;
                return service;
            }
        }

        protected virtual Type ConvertType(Type outerType) => outerType;

        protected virtual string ConvertProperty(PropertyInfo outerProperty) => outerProperty.Name;

        protected virtual object ConvertEntity(object outerEntity) => outerEntity;

        protected virtual void UpdateResult(object outerEntity, object innerResult) { }

        /// <summary>The items of a list, as the application's entities (held by the ObjectContext).</summary>
        protected IEnumerable<T> CreateQuery<T>(string listName)
        {
            var inner = ConvertType(typeof(T));
            var query = (IEnumerable<object>)typeof(DataServiceContext).GetMethod("CreateQuery").MakeGenericMethod(inner).Invoke(Service, new object[] { listName });
            var results = new List<T>();
            var setName = PostgresStore.SetOf(ObjectContext, typeof(T));
            foreach (var item in query.ToList())
            {
                var outer = (T)NewObject(typeof(T));
                UpdateResult(outer, item);
                if (outer is IAstoriaEntityImplementation astoria) astoria.ETag = Service.GetEntityDescriptor(item)?.ETag;
                var key = ObjectContext.CreateEntityKey(setName, outer);
                if (ObjectContext.ObjectStateManager.TryGetObjectStateEntry(key, out var tracked)) { results.Add((T)tracked.Entity); continue; }
                ObjectContext.AttachTo(setName, outer);
                results.Add(outer);
            }
            return results;
        }

        string ListOf(Type innerType)
            => typeof(TDataServiceContext).GetProperties().First(p => p.PropertyType.IsGenericType && p.PropertyType.GetGenericArguments()[0] == innerType).Name;

        public override void SaveChanges(IEnumerable<IEntityImplementation> added, IEnumerable<IEntityImplementation> modified, IEnumerable<IEntityImplementation> deleted)
        {
            Track(added, deleted);
            var sent = new List<KeyValuePair<object, object>>();
            foreach (var outer in added)
            {
                var inner = ConvertEntity(outer);
                Service.AddObject(ListOf(inner.GetType()), inner);
                sent.Add(new KeyValuePair<object, object>(outer, inner));
            }
            foreach (var outer in modified)
            {
                var inner = ConvertEntity(outer);
                Service.AttachTo(ListOf(inner.GetType()), inner, (outer as IAstoriaEntityImplementation)?.ETag);
                Service.UpdateObject(inner);
                sent.Add(new KeyValuePair<object, object>(outer, inner));
            }
            foreach (var outer in deleted)
            {
                var inner = ConvertEntity(outer);
                Service.AttachTo(ListOf(inner.GetType()), inner, (outer as IAstoriaEntityImplementation)?.ETag);
                Service.DeleteObject(inner);
            }
            Service.SaveChanges();
            foreach (var pair in sent)
            {
                UpdateResult(pair.Key, pair.Value);
                if (pair.Key is IAstoriaEntityImplementation astoria) astoria.ETag = Service.GetEntityDescriptor(pair.Value)?.ETag;
            }
            ObjectContext.AcceptAllChanges();
        }
    }
}
