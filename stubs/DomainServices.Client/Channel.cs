// Stand-in for the RIA data framework's channel: a domain context's queries and submits reach the
// domain service in the same process, found by the service name in the context's relative address.
// Entities cross by copying their data members; a submit carries a change set with originals.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;

namespace System.ServiceModel.DomainServices.Client
{
    public abstract partial class DomainContext
    {
        ServiceDomainClient Channel => Client as ServiceDomainClient
            ?? throw new InvalidOperationException("The context has no domain service to reach.");

        /// <summary>The client entity type that the contract names for a query's results.</summary>
        Type ResultType(string queryName)
            => Channel.ContractType?.GetMethod("End" + queryName)?.ReturnType.GetGenericArguments()[0]
               ?? throw new InvalidOperationException("The service contract has no query " + queryName + ".");

        /// <summary>The query over all entities of an entity type (its set's "_All" query).</summary>
        internal string AllQueryOf(Type entityType)
            => Channel.ContractType.GetMethods().Select(m => m.Name)
                .First(n => n.StartsWith("End") && n.EndsWith("_All") && ResultType(n.Substring(3)) == entityType).Substring(3);

        /// <summary>Runs a query of the service; its results (and the entities its includes reach) are loaded into the context.</summary>
        internal IList<Entity> Load(string queryName, object[] parameters, IEnumerable<string> includes)
        {
            var service = Channel.CreateService();
            try
            {
                var results = ((IEnumerable)Channel.Call(service, queryName, new object[] { "" }.Concat(parameters).ToArray())).Cast<object>().ToList();
                var loaded = results.Select(r => Attach(r, ResultType(queryName))).ToList();
                foreach (var path in includes)
                    foreach (var related in results.SelectMany(r => Follow(r, path.Split('.'))))
                        Attach(related, null);
                return loaded;
            }
            finally { (service as IDisposable)?.Dispose(); }
        }

        static IEnumerable<object> Follow(object entity, IEnumerable<string> path)
        {
            if (!path.Any()) return new[] { entity };
            var value = entity.GetType().GetProperty(path.First())?.GetValue(entity, null);
            var next = value is IEnumerable many && !(value is string) ? many.Cast<object>() : value == null ? Enumerable.Empty<object>() : new[] { value };
            return next.ToList().SelectMany(v => Follow(v, path.Skip(1)));
        }

        /// <summary>Copies a service entity into a client entity of the context (the one already held, if any).</summary>
        Entity Attach(object serviceEntity, Type clientType)
        {
            var set = clientType == null
                ? EntityContainer.EntitySets.First(s => s.EntityType.Name == serviceEntity.GetType().Name)
                : EntityContainer.GetEntitySet(clientType);
            var entity = (Entity)Activator.CreateInstance(set.EntityType);
            CopyMembers(serviceEntity, entity);
            return set.Attach(entity);
        }

        static void CopyMembers(object from, object to)
        {
            var members = (to is Entity ? DataMembers.Of(to.GetType()) : from is Entity ? DataMembers.Of(from.GetType()) : new PropertyInfo[0]).Select(p => p.Name);
            foreach (var name in members)
            {
                var source = from.GetType().GetProperty(name);
                var target = to.GetType().GetProperty(name);
                if (source != null && target != null && target.CanWrite) target.SetValue(to, source.GetValue(from, null), null);
            }
        }

        /// <summary>Sends the given changes as one change set; the service's values (such as new keys) come back into the entities.</summary>
        internal void SubmitChanges(IList<Entity> added, IList<Entity> modified, IList<Entity> deleted)
        {
            var service = Channel.CreateService();
            try
            {
                var submit = service.GetType().GetMethod("Submit");
                var changeSetType = submit.GetParameters()[0].ParameterType;
                var entryType = changeSetType.Assembly.GetType(changeSetType.Namespace + ".ChangeSetEntry");
                var operationType = changeSetType.Assembly.GetType(changeSetType.Namespace + ".DomainOperation");
                var all = added.Select(e => (e, "Insert")).Concat(modified.Select(e => (e, "Update"))).Concat(deleted.Select(e => (e, "Delete"))).ToList();
                var sent = new List<(Entity client, object server, object entry)>();
                for (var id = 0; id < all.Count; id++)
                {
                    var (client, operation) = all[id];
                    var serverType = service.GetType().GetMethod(operation + client.GetType().Name)?.GetParameters()[0].ParameterType
                        ?? throw new InvalidOperationException(Channel.ServiceName + " has no operation " + operation + client.GetType().Name + ".");
                    var server = Activator.CreateInstance(serverType);
                    CopyMembers(client, server);
                    object original = null;
                    if (client.originals != null)
                    {
                        original = Activator.CreateInstance(serverType);
                        foreach (var pair in client.originals) serverType.GetProperty(pair.Key)?.SetValue(original, pair.Value, null);
                    }
                    var entry = Activator.CreateInstance(entryType, id, server, original, Enum.Parse(operationType, operation));
                    sent.Add((client, server, entry));
                }
                // References from a new entity to another new one travel as associations of the change set.
                foreach (var (client, server, entry) in sent.Where(s => added.Contains(s.client)))
                    foreach (var property in client.GetType().GetProperties().Where(p => typeof(Entity).IsAssignableFrom(p.PropertyType)))
                    {
                        var target = sent.FindIndex(s => ReferenceEquals(s.client, property.GetValue(client, null)) && added.Contains(s.client));
                        if (target >= 0) ((IDictionary<string, int>)entryType.GetProperty("Associations").GetValue(entry, null))[property.Name] = target;
                    }
                var changeSet = Activator.CreateInstance(changeSetType, Cast(sent.Select(s => s.entry), entryType));
                Channel.Call(service, "Submit", new[] { changeSet });
                foreach (var (client, server, _) in sent)
                {
                    if (deleted.Contains(client)) { client.entitySet?.Detach(client); continue; }
                    CopyMembers(server, client);
                    client.AcceptChanges();
                }
            }
            finally { (service as IDisposable)?.Dispose(); }
        }

        static object Cast(IEnumerable<object> items, Type type)
            => typeof(Enumerable).GetMethod("Cast").MakeGenericMethod(type).Invoke(null, new object[] { items });
    }

    internal sealed partial class ServiceDomainClient
    {
        /// <summary>A new instance of the domain service the address names, from the assemblies loaded in the process.</summary>
        internal object CreateService()
        {
            var type = AppDomain.CurrentDomain.GetAssemblies().Select(a => a.GetType(ServiceName, false)).FirstOrDefault(t => t != null)
                       ?? throw new InvalidOperationException("The domain service " + ServiceName + " is not running.");
            return Activator.CreateInstance(type);
        }

        internal object Call(object service, string operation, object[] arguments)
        {
            var method = service.GetType().GetMethod(operation, BindingFlags.Instance | BindingFlags.Public)
                         ?? throw new InvalidOperationException(ServiceName + " has no operation " + operation + ".");
            try { return method.Invoke(service, arguments); }
            catch (TargetInvocationException e) { throw e.InnerException; }
        }
    }
}
