// Stand-in for the application framework's client runtime: the base classes of the client-generated
// code. Its ApplicationFactory (exported as IClientApplicationFactory) makes the client application;
// its DataServiceFactory (exported as IDataServiceFactory) makes the client data services and, for
// each, a DomainContext that is the data service's store on the client: it makes the entities'
// implementation objects and sends queries and saves over the RIA channel to the server.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.ServiceModel.DomainServices.Client;
using Microsoft.LightSwitch.Client;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Internal;
using Microsoft.LightSwitch.Model;
using Microsoft.LightSwitch.Runtime;
using RiaDomainContext = System.ServiceModel.DomainServices.Client.DomainContext;

namespace Microsoft.LightSwitch.ClientGenerated
{
    /// <summary>Makes the client application from the application's model.</summary>
    public interface IClientApplicationFactory
    {
        IClientApplication CreateApplication(IApplicationDefinition applicationDefinition);
    }
}

namespace Microsoft.LightSwitch.ClientGenerated.Implementation
{
    /// <summary>The base of the generated ApplicationFactory: the application it makes becomes the client tier's current one.</summary>
    public abstract class ClientApplicationFactory : IClientApplicationFactory
    {
        protected abstract IClientApplication CreateApplication(IApplicationDefinition applicationDefinition);

        IClientApplication IClientApplicationFactory.CreateApplication(IApplicationDefinition applicationDefinition)
        {
            var application = CreateApplication(applicationDefinition);
            ApplicationProvider.Client = application;
            return application;
        }
    }

    /// <summary>The base of the generated DataServiceFactory; a type the generated one doesn't know is refused.</summary>
    public abstract class DataServiceFactory : IDataServiceFactory
    {
        protected virtual IDataService CreateDataService(Type dataServiceType)
            => throw new NotSupportedException("The client has no data service of type " + dataServiceType + ".");

        protected virtual IDataServiceImplementation CreateDataServiceImplementation<TDataService>(TDataService dataService) where TDataService : class
            => throw new NotSupportedException("The client has no store for the data service " + typeof(TDataService) + ".");

        IDataService IDataServiceFactory.CreateDataService(Type dataServiceType) => CreateDataService(dataServiceType);

        IDataServiceImplementation IDataServiceFactory.CreateDataServiceImplementation<TDataService>(TDataService dataService)
            => CreateDataServiceImplementation(dataService);
    }

    /// <summary>
    /// The client store of one data service: a RIA domain context over the data service's domain
    /// service on the server, named by its relative address.
    /// </summary>
    public abstract class DomainContext : RiaDomainContext, IDataServiceImplementation, INavigationLoader
    {
        protected DomainContext(IDataService dataService, DomainClient domainClient) : base(domainClient)
        {
            DataService = dataService;
        }

        internal IDataService DataService { get; }

        internal string ServiceName => (Client as ServiceDomainClient)?.ServiceName ?? GetType().FullName;

        /// <summary>The client of the domain service at the given relative address, with the given service contract.</summary>
        public static DomainClient CreateWcfDomainClient<TContract>(Uri serviceUri) where TContract : class
            => new ServiceDomainClient(serviceUri, typeof(TContract));

        /// <summary>The implementation object of a new entity of the given entity type.</summary>
        protected abstract IEntityImplementation CreateEntityImplementation<T>() where T : class;

        IEntityImplementation IDataServiceImplementation.CreateEntityImplementation<T>()
        {
            var implementation = CreateEntityImplementation<T>()
                                 ?? throw new NotSupportedException(ServiceName + " has no entity type " + typeof(T).Name + ".");
            if (implementation is Entity entity) EntityContainer.GetEntitySet(entity.GetType())?.AddNew(entity);
            return implementation;
        }

        IEnumerable IDataServiceImplementation.ExecuteQuery(string queryName, object[] parameters, IEnumerable<string> includes)
            => Load(queryName, parameters, includes);

        void IDataServiceImplementation.SaveChanges(IEnumerable<IEntityImplementation> added, IEnumerable<IEntityImplementation> modified, IEnumerable<IEntityImplementation> deleted)
            => SubmitChanges(added.Cast<Entity>().ToList(), modified.Cast<Entity>().ToList(), deleted.Cast<Entity>().ToList());

        readonly HashSet<(object, string)> loadedNavigations = new HashSet<(object, string)>();

        /// <summary>Loads the entities of the reference's type, once for the entity, and returns the one it refers to.</summary>
        IEntityImplementation INavigationLoader.LoadReference(IEntityImplementation entity, string navigation)
        {
            var property = entity.GetType().GetProperty(navigation);
            if (loadedNavigations.Add((entity, navigation))) Load(AllQueryOf(property.PropertyType), new object[0], new string[0]);
            return property.GetValue(entity, null) as IEntityImplementation;
        }

        /// <summary>Loads the entities of the collection's type, once for the entity.</summary>
        void INavigationLoader.LoadCollection(IEntityImplementation entity, string navigation)
        {
            if (!loadedNavigations.Add((entity, navigation))) return;
            var type = entity.GetType().GetProperty(navigation).PropertyType.GetGenericArguments()[0];
            Load(AllQueryOf(type), new object[0], new string[0]);
        }
    }
}

namespace Microsoft.LightSwitch.Runtime
{
    /// <summary>Starts the client tier: composes its parts, loads the model and creates the client application.</summary>
    public static class ClientHost
    {
        public static IClientApplication Start(params System.Reflection.Assembly[] assemblies)
        {
            var container = Host.Compose(assemblies);
            Host.ClientContainer = container;
            var definition = ApplicationDefinition.Load(container.GetExportedValue<IApplicationDefinitionLoaderService>());
            var application = container.GetExportedValue<ClientGenerated.IClientApplicationFactory>().CreateApplication(definition);
            ApplicationProvider.Client = application;
            return application;
        }
    }
}
