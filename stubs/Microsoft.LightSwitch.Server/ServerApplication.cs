// Stand-in for the application framework's server runtime: the server application, its factory,
// the server tier's data service factory, and the start of the server tier.
using System;
using System.ComponentModel.Composition.Hosting;
using System.Linq;
using System.Reflection;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Internal;
using Microsoft.LightSwitch.Model;
using Microsoft.LightSwitch.Runtime;
using Microsoft.LightSwitch.Security;
using Microsoft.LightSwitch.Server;
using Microsoft.LightSwitch.Threading;

namespace Microsoft.LightSwitch.Server
{
    public interface IServerApplication : IModule { }
}

namespace Microsoft.LightSwitch.ServerGenerated
{
    public interface IServerApplicationFactory
    {
        IServerApplication CreateApplication(IApplicationDefinition applicationDefinition, IDispatcher logicDispatcher);
    }
}

namespace Microsoft.LightSwitch.ServerGenerated.Implementation
{
    public abstract class ServerApplicationFactory : IServerApplicationFactory
    {
        protected abstract IServerApplication CreateApplication(IApplicationDefinition applicationDefinition, IDispatcher logicDispatcher);

        IServerApplication IServerApplicationFactory.CreateApplication(IApplicationDefinition applicationDefinition, IDispatcher logicDispatcher)
            => CreateApplication(applicationDefinition, logicDispatcher);
    }

    /// <summary>The server tier's data services and their stores.</summary>
    public abstract class DataServiceFactory : IDataServiceFactory
    {
        protected virtual IDataService CreateDataService(Type dataServiceType)
            => throw new ArgumentException("No server data service for " + dataServiceType + ".");

        protected virtual IDataServiceImplementation CreateDataServiceImplementation<TDataService>(TDataService dataService) where TDataService : class
            => throw new ArgumentException("No store for " + typeof(TDataService) + ".");

        IDataService IDataServiceFactory.CreateDataService(Type dataServiceType) => CreateDataService(dataServiceType);

        IDataServiceImplementation IDataServiceFactory.CreateDataServiceImplementation<TDataService>(TDataService dataService)
            => CreateDataServiceImplementation(dataService);
    }
}

namespace Microsoft.LightSwitch.Framework.Server
{
    /// <summary>The running server application.</summary>
    public abstract class ServerApplication<TApplication, TDataWorkspace> : IServerApplication, IApplication<TDataWorkspace>
        where TApplication : ServerApplication<TApplication, TDataWorkspace>
        where TDataWorkspace : class, new()
    {
        protected ServerApplication(IApplicationDefinition applicationDefinition, IDispatcher logicDispatcher)
        {
            ApplicationDefinition = applicationDefinition;
        }

        public IApplicationDefinition ApplicationDefinition { get; }

        public static TApplication Current => ApplicationProvider.Server as TApplication;

        /// <summary>The signed-in user.</summary>
        public IUser User => SignIn.User;

        public TDataWorkspace CreateDataWorkspace() => new TDataWorkspace();
    }
}

namespace Microsoft.LightSwitch.Runtime
{
    /// <summary>Starts the server tier: composes its parts, loads the model and creates the server application.</summary>
    public static class ServerHost
    {
        public static IServerApplication Start(params Assembly[] assemblies)
        {
            var container = Host.Compose(assemblies);
            Host.ServerContainer = container;
            var definition = ApplicationDefinition.Load(container.GetExportedValue<IApplicationDefinitionLoaderService>());
            var factory = container.GetExportedValue<ServerGenerated.IServerApplicationFactory>();
            var application = factory.CreateApplication(definition, new ImmediateDispatcher());
            ApplicationProvider.Server = application;
            return application;
        }

        /// <summary>Runs the application's logic on the calling thread.</summary>
        sealed class ImmediateDispatcher : IDispatcher
        {
            public void BeginInvoke(Action action) => action();
        }
    }
}
