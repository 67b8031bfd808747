// Stand-in for the application framework's server runtime: the domain service a data service is
// reached through. Its queries run through the server data service (permission checks, named
// query, PreprocessQuery); a submitted change set goes through the service's Insert/Update/Delete
// methods into the ObjectContext, then through the data service's save pipeline.
using System;
using System.Collections.Generic;
using System.Data.Objects;
using System.Linq;
using System.Reflection;
using System.ServiceModel.DomainServices.Server;
using Microsoft.LightSwitch.Details.Framework.Base;
using Microsoft.LightSwitch.Details.Framework.Server;
using Microsoft.LightSwitch.Internal;
using Microsoft.LightSwitch.Runtime;

namespace Microsoft.LightSwitch.ServerGenerated.Implementation
{
    /// <summary>What a client may do with an entity set (the bits of GetEntitySetCanInformation).</summary>
    [Flags]
    public enum EntitySetCan { None = 0, Read = 1, Insert = 2, Update = 4, Delete = 8 }

    public abstract class DomainService<TObjectContext> : System.ServiceModel.DomainServices.Server.DomainService
        where TObjectContext : ObjectContext
    {
        IDataService dataService;

        protected abstract IDataService CreateDataService();

        IDataService Service
        {
            get
            {
                if (dataService == null) using (Host.EnterServer()) dataService = CreateDataService();
                return dataService;
            }
        }

        DataServiceDetails Details => (DataServiceDetails)Service.Details;

        protected TObjectContext ObjectContext
        {
            get
            {
                using (Host.EnterServer())
                    return ((ObjectContextDataServiceImplementation<TObjectContext>)Details.Implementation).ObjectContext;
            }
        }

        /// <summary>Runs a query of the data service; returns the store's entities of its results.</summary>
        protected IQueryable<T> GetQuery<T>(string queryName, string frameworkOperators, params object[] parameters)
        {
            // The frameworkOperators argument is never read here, so the sorting, filtering and
            // paging the client sends in it are not applied, and includes go to ExecuteQuery as an
            // empty array.
            using (Host.EnterServer())
            {
                var entityType = DefinitionType(typeof(T));
                var execute = typeof(DataServiceDetails).GetMethod("ExecuteQuery", BindingFlags.Instance | BindingFlags.NonPublic).MakeGenericMethod(entityType);
                try
                {
                    var results = (System.Collections.IEnumerable)execute.Invoke(Details, new object[] { queryName, parameters ?? new object[0], new string[0] });
                    return results.Cast<IEntityObject>().Select(e => (T)(object)((EntityDetails)e.Details).Implementation).ToList().AsQueryable();
                }
                catch (TargetInvocationException e) { throw e.InnerException; }
            }
        }

        /// <summary>The application's entity type whose store type is the given one.</summary>
        Type DefinitionType(Type implementationType)
        {
            Details.EnsureSets();
            var mapping = Host.Export<ITypeMappingProvider>();
            return Details.entitySets.Select(s => s.EntityType).FirstOrDefault(t => mapping.GetImplementationType(t) == implementationType)
                   ?? throw new InvalidOperationException(implementationType + " is not an entity type of " + Details.Name + ".");
        }

        protected void DeleteEntity(object entity) => ObjectContext.DeleteObject(entity);

        protected int GetEntitySetCanInformation(string entitySetName)
        {
            using (Host.EnterServer())
            {
                var set = ServerEntries.For(Service.GetType())?.OfType<ISetEntry>().FirstOrDefault(e => e.Name == entitySetName);
                if (set == null) return (int)(EntitySetCan.Read | EntitySetCan.Insert | EntitySetCan.Update | EntitySetCan.Delete);
                return (int)((set.CanRead(Service) ? EntitySetCan.Read : 0) | (set.CanInsert(Service) ? EntitySetCan.Insert : 0)
                             | (set.CanUpdate(Service) ? EntitySetCan.Update : 0) | (set.CanDelete(Service) ? EntitySetCan.Delete : 0));
            }
        }

        protected bool CanExecuteOperation(string operationName)
        {
            using (Host.EnterServer())
            {
                var operation = ServerEntries.For(Service.GetType())?.OfType<IOperation>().FirstOrDefault(e => e.Name == operationName);
                return operation == null || operation.CanExecute(Service);
            }
        }

        public override bool Submit(ChangeSet changeSet)
        {
            using (Host.EnterServer())
            {
                base.Submit(changeSet);
                foreach (var entry in changeSet.ChangeSetEntries)
                    foreach (var association in entry.Associations)
                        entry.Entity.GetType().GetProperty(association.Key)
                            .SetValue(entry.Entity, changeSet.ChangeSetEntries.First(e => e.Id == association.Value).Entity);
                var changes = changeSet.ChangeSetEntries.Select(e => Host.Track(Details, (IEntityImplementation)e.Entity, DefinitionType(e.Entity.GetType()),
                    e.Operation == DomainOperation.Insert ? EntityState.Added : e.Operation == DomainOperation.Update ? EntityState.Modified : EntityState.Deleted)).ToList();
                ServerPipeline.Save(Details, changes);
                // Returns true even when base.Submit reports errors in the change set. The RIA
                // Services DomainService.Submit returns false in that case.
                return true;
            }
        }
    }
}
