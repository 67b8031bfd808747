// Stand-in for the application framework's runtime: the common contracts (entities, data services,
// validation, queries, security) that the application's generated and user code calls.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using Microsoft.LightSwitch.Details;

namespace Microsoft.LightSwitch
{
    public enum ValidationSeverity { Informational, Warning, Error }

    public enum EntityState { Unchanged, Added, Modified, Deleted, Discarded }

    /// <summary>One validation message, with its severity and the property (or entity) it is about.</summary>
    public sealed class ValidationResult
    {
        public ValidationResult(string message, ValidationSeverity severity, object target, string propertyName)
        {
            Message = message; Severity = severity; Target = target; PropertyName = propertyName;
        }
        public string Message { get; }
        public ValidationSeverity Severity { get; }
        public object Target { get; }
        public string PropertyName { get; }
        public override string ToString() => (PropertyName == null ? "" : PropertyName + ": ") + Severity + ": " + Message;
    }

    public sealed class ValidationResults : ReadOnlyCollection<ValidationResult>
    {
        public ValidationResults(IList<ValidationResult> list) : base(list) { }
        public IEnumerable<ValidationResult> Errors => this.Where(r => r.Severity == ValidationSeverity.Error);
    }

    public abstract class ValidationResultsBuilder
    {
        internal readonly List<ValidationResult> Results = new List<ValidationResult>();
        internal object Target;
        internal string PropertyName;
        protected void Add(string message, ValidationSeverity severity, string propertyName)
            => Results.Add(new ValidationResult(message, severity, Target, propertyName));
    }

    /// <summary>Collects the results of one property's or one entity's rules.</summary>
    public class EntityValidationResultsBuilder : ValidationResultsBuilder
    {
        internal EntityValidationResultsBuilder(object entity, string propertyName) { Target = entity; PropertyName = propertyName; }
        public void AddPropertyError(string message) => Add(message, ValidationSeverity.Error, PropertyName);
        public void AddPropertyResult(string message, ValidationSeverity severity) => Add(message, severity, PropertyName);
        public void AddEntityError(string message) => Add(message, ValidationSeverity.Error, null);
    }

    /// <summary>Collects the results of a server entity set's Validate method.</summary>
    public class EntitySetValidationResultsBuilder : ValidationResultsBuilder
    {
        internal EntitySetValidationResultsBuilder(object entity) { Target = entity; }
        public void AddEntityError(string message) => Add(message, ValidationSeverity.Error, null);
        public void AddEntityResult(string message, ValidationSeverity severity) => Add(message, severity, null);
        public void AddPropertyError(string message, string propertyName) => Add(message, ValidationSeverity.Error, propertyName);
        public void AddPropertyResult(string message, ValidationSeverity severity, string propertyName) => Add(message, severity, propertyName);
    }

    /// <summary>Thrown when a save is refused: by a permission check, a validation error or the data store.</summary>
    public class ValidationException : Exception
    {
        public ValidationException(string message, IEnumerable<ValidationResult> results) : base(message)
        {
            ValidationResults = new ValidationResults((results ?? Enumerable.Empty<ValidationResult>()).ToList());
        }
        public ValidationResults ValidationResults { get; }
    }

    public interface IEntityObject
    {
        IEntityDetails Details { get; }
    }

    public interface IDataService
    {
        IDataServiceDetails Details { get; }
    }

    public interface IDataWorkspace
    {
        IDataWorkspaceDetails Details { get; }
    }

    public interface IModule { }

    public interface IModuleFactory
    {
        IModule GetModule(Model.IModuleDefinition moduleDefinition);
    }

    public interface IApplication<out TDataWorkspace> : IModule where TDataWorkspace : class
    {
        Security.IUser User { get; }
        TDataWorkspace CreateDataWorkspace();
    }

    public interface IExecutable
    {
        bool CanExecute { get; }
        void Execute();
    }

    /// <summary>A query of a data service: executed when enumerated.</summary>
    public interface IDataServiceQueryable : IEnumerable
    {
        Type ElementType { get; }
        IEnumerable Execute();
    }

    public interface IDataServiceQueryable<T> : IDataServiceQueryable, IEnumerable<T>
    {
        new IEnumerable<T> Execute();
    }
}

namespace Microsoft.LightSwitch.Security
{
    public interface IUser
    {
        string Name { get; }
        bool HasPermission(string permissionId);
    }

    /// <summary>Stand-in for the sign-in service: the user signed in to the running application.</summary>
    public static class SignIn
    {
        static IUser user;

        /// <summary>The signed-in user (the client's and the server's Application.User).</summary>
        public static IUser User => user;

        /// <summary>Signs in a user with the permissions granted to them.</summary>
        public static IUser As(string name, IEnumerable<string> permissions) => user = new SignedInUser(name, permissions);

        sealed class SignedInUser : IUser
        {
            readonly HashSet<string> granted;
            public SignedInUser(string name, IEnumerable<string> permissions) { Name = name; granted = new HashSet<string>(permissions ?? new string[0]); }
            public string Name { get; }
            public bool HasPermission(string permissionId) => granted.Contains(permissionId);
            public override string ToString() => Name;
        }
    }

    public static class ApplicationPermissions
    {
        static ReadOnlyCollection<string> _all = new ReadOnlyCollection<string>(new List<string>());

        /// <summary>Every permission the application's model declares.</summary>
        public static ReadOnlyCollection<string> AllPermissions => _all;

        internal static void Set(IEnumerable<string> permissions) => _all = new ReadOnlyCollection<string>(permissions.ToList());
    }
}

namespace Microsoft.LightSwitch.Threading
{
    public interface IDispatcher
    {
        void BeginInvoke(Action action);
    }
}

namespace Microsoft.LightSwitch.Details
{
    public interface IEntityDetails
    {
        IEntityObject Entity { get; }
        EntityState EntityState { get; }
        ValidationResults ValidationResults { get; }
        IEntitySetDetails EntitySetDetails { get; }
        void Delete();
        IEnumerable<IEntityProperty> GetProperties();
    }

    public interface IEntitySetDetails
    {
        string Name { get; }
        IDataService DataService { get; }
    }

    public interface IEntityProperty
    {
        string Name { get; }
        object Value { get; }
        bool IsReadOnly { get; }
        Type PropertyType { get; }
    }

    public interface IEntityStorageProperty : IEntityProperty
    {
        new object Value { get; set; }
    }

    public interface ILoadableProperty
    {
        IDataServiceQueryable Loader { get; }
    }

    public interface IDataServiceDetails
    {
        string Name { get; }
        IDataWorkspace DataWorkspace { get; }
        bool HasChanges { get; }
        void SaveChanges();
    }

    public interface IDataWorkspaceDetails
    {
        IEnumerable<IDataService> DataServices { get; }
        bool HasChanges { get; }
        void SaveChanges();
    }
}

namespace Microsoft.LightSwitch.Internal
{
    public interface IEntityImplementationHost
    {
        bool IsNewlyAdded { get; }
        void RaisePropertyChanged(string propertyName);
    }

    public interface IEntityImplementation
    {
        IEntityImplementationHost Host { get; }
        void Initialize(IEntityImplementationHost host);
    }

    public interface IAstoriaEntityImplementation : IEntityImplementation
    {
        string ETag { get; set; }
    }

    public interface ITypeMappingProvider
    {
        Type GetImplementationType(Type definitionType);
    }

    /// <summary>Creates a DataWorkspace's data services and their implementations (one per tier).</summary>
    public interface IDataServiceFactory
    {
        IDataService CreateDataService(Type dataServiceType);
        IDataServiceImplementation CreateDataServiceImplementation<TDataService>(TDataService dataService) where TDataService : class;
    }

    /// <summary>The store behind a data service: creates implementation entities, runs named queries, saves.</summary>
    public interface IDataServiceImplementation
    {
        IEntityImplementation CreateEntityImplementation<T>() where T : class;

        /// <summary>Runs the named query of the data service; returns implementation entities.</summary>
        IEnumerable ExecuteQuery(string queryName, object[] parameters, IEnumerable<string> includes);

        /// <summary>Stores the given changes; throws when the store refuses them.</summary>
        void SaveChanges(IEnumerable<IEntityImplementation> added, IEnumerable<IEntityImplementation> modified, IEnumerable<IEntityImplementation> deleted);
    }
}
