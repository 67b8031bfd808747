// Stand-in for the application framework's runtime: the host side that the framework's shell and
// server set up (composition of the application's parts per tier, the ambient DataWorkspace of
// screen code, wrapping of store entities into the application's entity objects).
using System;
using System.Collections.Generic;
using System.ComponentModel.Composition.Hosting;
using System.Linq;
using System.Reflection;
using Microsoft.LightSwitch.Details.Framework;
using Microsoft.LightSwitch.Details.Framework.Base;
using Microsoft.LightSwitch.Framework;
using Microsoft.LightSwitch.Internal;

namespace Microsoft.LightSwitch.Runtime
{
    /// <summary>Composition and context of the running application, per tier (client, server).</summary>
    public static class Host
    {
        /// <summary>The client tier's parts (client application, client-generated code, common code).</summary>
        public static CompositionContainer ClientContainer { get; set; }

        /// <summary>The server tier's parts (server code, server-generated code, common code).</summary>
        public static CompositionContainer ServerContainer { get; set; }

        [ThreadStatic] static int serverDepth;
        [ThreadStatic] static IDataWorkspace ambientWorkspace;

        public static CompositionContainer Compose(params Assembly[] assemblies)
            => new CompositionContainer(new AggregateCatalog(assemblies.Distinct().Select(a => new AssemblyCatalog(a))));

        /// <summary>Runs what follows as the server tier (until disposed).</summary>
        public static IDisposable EnterServer()
        {
            serverDepth++;
            var outer = ambientWorkspace;
            ambientWorkspace = null;
            return new Scope(() => { serverDepth--; ambientWorkspace = outer; });
        }

        public static bool InServer => serverDepth > 0;

        internal static CompositionContainer Container
            => (InServer ? ServerContainer : ClientContainer) ?? throw new InvalidOperationException("The application's parts are not composed for the " + (InServer ? "server" : "client") + " tier.");

        internal static T Export<T>() => Container.GetExportedValues<T>().FirstOrDefault();

        internal static IDataServiceFactory DataServiceFactory
            => Export<IDataServiceFactory>() ?? throw new InvalidOperationException("No data service factory is composed.");

        /// <summary>Makes new entities of code that runs for a DataWorkspace (a screen's) join it.</summary>
        public static IDisposable UseWorkspace(IDataWorkspace workspace)
        {
            var outer = ambientWorkspace;
            ambientWorkspace = workspace;
            return new Scope(() => ambientWorkspace = outer);
        }

        internal static EntitySet<T> AmbientEntitySet<T>() where T : class, IEntityObject
        {
            var ws = ambientWorkspace;
            return ws == null ? null : SetIn<T>(ws);
        }

        internal static EntitySet<T> SetIn<T>(IDataWorkspace ws) where T : class, IEntityObject
        {
            foreach (var s in AllServices(ws))
            {
                var set = ((DataServiceDetails)s.Details).SetOf<T>();
                if (set != null) return set;
            }
            return null;
        }

        internal static IEnumerable<IDataService> AllServices(IDataWorkspace ws) => ((DataWorkspaceDetails)ws.Details).AllServices();

        /// <summary>The set of T in the data service of the given entity set's data service, or its workspace.</summary>
        internal static EntitySet<T> SetOf<T>(DataServiceDetails service) where T : class, IEntityObject
            => service.SetOf<T>() ?? (service.DataWorkspace == null ? null : SetIn<T>(service.DataWorkspace));

        internal static EntitySet<T> SetFor<T>(EntityDetails d) where T : class, IEntityObject
        {
            var service = (d.EntitySetDetails as EntitySetDetails)?.Service;
            return service == null ? null : SetOf<T>(service);
        }

        internal static object CreateNew<T>(EntitySet<T> set) where T : class, IEntityObject
        {
            var wrapper = typeof(EntityDetails<,>).MakeGenericType(typeof(T), DetailsType(typeof(T)));
            var entry = wrapper.GetProperty("ClassEntry", BindingFlags.Static | BindingFlags.NonPublic).GetValue(null);
            var create = (Delegate)entry.GetType().GetProperty("CreateNew", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(entry);
            return create.DynamicInvoke(set);
        }

        /// <summary>The entity object of an implementation entity (made, and tracked, when first seen).</summary>
        internal static object Wrap(Type entityType, IEntityImplementation impl, object set)
        {
            if (impl.Host is EntityDetails known) return known.Entity;
            var wrapper = typeof(EntityDetails<,>).MakeGenericType(entityType, DetailsType(entityType));
            var wrap = wrapper.GetMethod("Wrap", BindingFlags.Static | BindingFlags.NonPublic);
            try { return wrap.Invoke(null, new[] { impl, set }); }
            catch (TargetInvocationException e) { throw e.InnerException; }
        }

        /// <summary>Gives a store entity of a change its entity object in the data service, in the given state.</summary>
        internal static EntityDetails Track(DataServiceDetails service, IEntityImplementation impl, Type entityType, EntityState state)
        {
            service.EnsureSets();
            var entity = (IEntityObject)Wrap(entityType, impl, service.entitySets.First(s => s.EntityType == entityType));
            var details = (EntityDetails)entity.Details;
            details.state = state;
            return details;
        }

        static Type DetailsType(Type entityType)
        {
            for (var t = entityType; t != null; t = t.BaseType)
                if (t.IsGenericType && t.GetGenericTypeDefinition() == typeof(Framework.Base.EntityObject<,>)) return t.GetGenericArguments()[1];
            throw new ArgumentException(entityType + " is not an entity type.");
        }

        // ---- loading of related entities the store doesn't hold yet ----

        internal static IEntityImplementation LoadReference(EntityDetails d, string navigation)
            => (d.EntitySetDetails as EntitySetDetails)?.Service.Implementation is INavigationLoader loader ? loader.LoadReference(d.Implementation, navigation) : null;

        internal static void LoadCollection(EntityDetails d, string navigation)
        {
            if (d.EntityState == EntityState.Added) return;
            if ((d.EntitySetDetails as EntitySetDetails)?.Service.Implementation is INavigationLoader loader) loader.LoadCollection(d.Implementation, navigation);
        }

        // ---- relationships across data sources (from the application's model) ----

        internal static IEnumerable<T> VirtualCollection<T>(EntityDetails d, string navigation) where T : class, IEntityObject
            => VirtualRelationships.Collection<T>(d, navigation);

        internal static T VirtualReference<T>(EntityDetails d, string navigation) where T : class, IEntityObject
            => VirtualRelationships.Reference<T>(d, navigation);

        internal static void SetVirtualReference(EntityDetails d, string navigation, IEntityObject value)
            => VirtualRelationships.SetReference(d, navigation, value);

        sealed class Scope : IDisposable
        {
            Action end;
            public Scope(Action end) { this.end = end; }
            public void Dispose() { end?.Invoke(); end = null; }
        }
    }

    /// <summary>A store that loads related entities on demand (the client's).</summary>
    public interface INavigationLoader
    {
        IEntityImplementation LoadReference(IEntityImplementation entity, string navigation);
        void LoadCollection(IEntityImplementation entity, string navigation);
    }
}
