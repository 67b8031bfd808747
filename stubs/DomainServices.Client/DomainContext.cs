// Stand-in for the RIA data framework's client (System.ServiceModel.DomainServices.Client): the
// domain context with its entity container, the client of a domain service (named by the service's
// relative address), and the types that the generated service contracts name.
using System;
using System.Linq;

namespace System.ServiceModel.DomainServices.Client
{
    /// <summary>The client side of one domain service: its entities and its channel to the service.</summary>
    public abstract partial class DomainContext
    {
        EntityContainer container;

        protected DomainContext(DomainClient domainClient)
        {
            Client = domainClient ?? throw new ArgumentNullException(nameof(domainClient));
        }

        internal DomainClient Client { get; }

        public EntityContainer EntityContainer => container ?? (container = CreateEntityContainer());

        protected abstract EntityContainer CreateEntityContainer();
    }

    /// <summary>The channel of a domain context to its domain service.</summary>
    public abstract class DomainClient
    {
        internal DomainClient() { }
    }

    /// <summary>
    /// A domain service reached in the same process: its relative address names it, as in
    /// "LightSwitchApplication-Implementation-ApplicationDataDomainService.svc" for the service class
    /// LightSwitchApplication.Implementation.ApplicationDataDomainService.
    /// </summary>
    internal sealed partial class ServiceDomainClient : DomainClient
    {
        internal ServiceDomainClient(Uri serviceUri, Type contractType)
        {
            ServiceUri = serviceUri ?? throw new ArgumentNullException(nameof(serviceUri));
            ContractType = contractType;
            var address = serviceUri.IsAbsoluteUri ? serviceUri.Segments.Last() : serviceUri.OriginalString;
            if (address.EndsWith(".svc", StringComparison.OrdinalIgnoreCase)) address = address.Substring(0, address.Length - 4);
            ServiceName = address.Replace('-', '.');
        }

        internal Uri ServiceUri { get; }
        internal Type ContractType { get; }
        internal string ServiceName { get; }
    }

    /// <summary>The result type that a service contract's query operations name.</summary>
    public sealed class QueryResult<T> { }

    /// <summary>One entry of a submitted change set, as the service contract's submit operation names it.</summary>
    public sealed class ChangeSetEntry { }

    /// <summary>The fault that a service contract's operations declare.</summary>
    public sealed class DomainServiceFault { }
}

namespace System.ComponentModel.DataAnnotations
{
    /// <summary>Marks a member whose original value travels with an update.</summary>
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field | AttributeTargets.Class, AllowMultiple = false)]
    public sealed class RoundtripOriginalAttribute : Attribute { }
}
