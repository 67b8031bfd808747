// Stand-in for the application framework's server runtime: the store of a data service reached
// through an OData list service (a DataServiceContext). The server-generated code converts between
// its entities (held in an EF4 ObjectContext) and the service's items; queries and saves go through
// the DataServiceContext with those conversions.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Configuration;
using System.Data.Objects;
using System.Data.Services.Client;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;
using Microsoft.LightSwitch.Internal;

namespace Microsoft.LightSwitch.ServerGenerated.Implementation
{
    public abstract class AstoriaDataServiceImplementation<TObjectContext, TDataServiceContext> : ObjectContextDataServiceImplementation<TObjectContext>, IListRunner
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

        /// <summary>The items of a list, as the application's entities (held by the ObjectContext). Operators
        /// applied to the query (Where, OrderBy...) go to the service, translated by ConvertType and ConvertProperty.</summary>
        protected IQueryable<T> CreateQuery<T>(string listName) => new ListQuery<T>(this, listName, null);

        /// <summary>Runs a query over a list's items: the expression, written over the application's
        /// entity type, is rewritten over the service's item type and run by the DataServiceContext.</summary>
        object IListRunner.Run(string listName, Type outerType, Expression expression)
        {
            var innerType = ConvertType(outerType);
            var root = (IQueryable)typeof(DataServiceContext).GetMethod("CreateQuery").MakeGenericMethod(innerType).Invoke(Service, new object[] { listName });
            var inner = new ToItems(this, outerType, innerType, root).Visit(expression);
            if (typeof(IQueryable).IsAssignableFrom(inner.Type))
            {
                var items = root.Provider.CreateQuery(inner).Cast<object>().ToList();
                var results = (IList)Activator.CreateInstance(typeof(List<>).MakeGenericType(outerType));
                foreach (var item in items) results.Add(Materialize(outerType, item));
                return results;
            }
            var value = root.Provider.Execute(inner);
            return value != null && value.GetType() == innerType ? Materialize(outerType, value) : value;
        }

        /// <summary>The application's entity of a service item (the one the ObjectContext already holds, if any).</summary>
        object Materialize(Type outerType, object item)
        {
            var outer = NewObject(outerType);
            UpdateResult(outer, item);
            if (outer is IAstoriaEntityImplementation astoria) astoria.ETag = Service.GetEntityDescriptor(item)?.ETag;
            var setName = PostgresStore.SetOf(ObjectContext, outerType);
            var key = ObjectContext.CreateEntityKey(setName, outer);
            if (ObjectContext.ObjectStateManager.TryGetObjectStateEntry(key, out var tracked)) return tracked.Entity;
            ObjectContext.AttachTo(setName, outer);
            return outer;
        }

        /// <summary>Rewrites a query over the application's entity type into one over the service's item type.</summary>
        sealed class ToItems : ExpressionVisitor
        {
            readonly AstoriaDataServiceImplementation<TObjectContext, TDataServiceContext> owner;
            readonly Type outer, inner;
            readonly IQueryable root;
            readonly Dictionary<ParameterExpression, ParameterExpression> parameters = new Dictionary<ParameterExpression, ParameterExpression>();

            internal ToItems(AstoriaDataServiceImplementation<TObjectContext, TDataServiceContext> owner, Type outer, Type inner, IQueryable root)
            {
                this.owner = owner; this.outer = outer; this.inner = inner; this.root = root;
            }

            Type Map(Type t) => t == outer ? inner : t.IsGenericType ? t.GetGenericTypeDefinition().MakeGenericType(t.GetGenericArguments().Select(Map).ToArray()) : t;

            protected override Expression VisitConstant(ConstantExpression node)
                => node.Value is IListQuery ? root.Expression : base.VisitConstant(node);

            protected override Expression VisitParameter(ParameterExpression node)
            {
                if (node.Type != outer) return node;
                if (!parameters.TryGetValue(node, out var mapped)) parameters[node] = mapped = Expression.Parameter(inner, node.Name);
                return mapped;
            }

            protected override Expression VisitLambda<TDelegate>(Expression<TDelegate> node)
                => Expression.Lambda(Visit(node.Body), node.Parameters.Select(p => (ParameterExpression)VisitParameter(p)));

            protected override Expression VisitMember(MemberExpression node)
            {
                if (node.Expression == null || node.Expression.Type != outer) return base.VisitMember(node);
                return Expression.Property(Visit(node.Expression), owner.ConvertProperty((PropertyInfo)node.Member));
            }

            protected override Expression VisitMethodCall(MethodCallExpression node)
            {
                var method = node.Method.IsGenericMethod
                    ? node.Method.GetGenericMethodDefinition().MakeGenericMethod(node.Method.GetGenericArguments().Select(Map).ToArray())
                    : node.Method;
                return Expression.Call(Visit(node.Object), method, node.Arguments.Select(Visit));
            }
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
                // A new item comes back with the values the service gave it; an update comes back with no body.
                if (added.Contains(pair.Key)) UpdateResult(pair.Key, pair.Value);
                if (pair.Key is IAstoriaEntityImplementation astoria) astoria.ETag = Service.GetEntityDescriptor(pair.Value)?.ETag;
            }
            ObjectContext.AcceptAllChanges();
        }
    }
}

namespace Microsoft.LightSwitch.ServerGenerated.Implementation
{
    internal interface IListQuery { }

    internal interface IListRunner
    {
        object Run(string listName, Type outerType, Expression expression);
    }

    /// <summary>A query over a list's items, as the application's entities; it runs when enumerated.</summary>
    internal sealed class ListQuery<T> : IOrderedQueryable<T>, IQueryProvider, IListQuery
    {
        readonly IListRunner owner;
        readonly string listName;

        internal ListQuery(IListRunner owner, string listName, Expression expression)
        {
            this.owner = owner; this.listName = listName;
            Expression = expression ?? Expression.Constant(this);
        }

        public Expression Expression { get; }
        public Type ElementType => typeof(T);
        public IQueryProvider Provider => this;

        public IQueryable<TElement> CreateQuery<TElement>(Expression expression) => new ListQuery<TElement>(owner, listName, expression);
        public IQueryable CreateQuery(Expression expression)
            => (IQueryable)Activator.CreateInstance(typeof(ListQuery<>).MakeGenericType(expression.Type.GetGenericArguments()[0]),
                System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance, null, new object[] { owner, listName, expression }, null);
        public TResult Execute<TResult>(Expression expression) => (TResult)Execute(expression);
        public object Execute(Expression expression) => owner.Run(listName, Root(Expression), expression);
        public IEnumerator<T> GetEnumerator() => ((IEnumerable<T>)Execute(Expression)).GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();

        /// <summary>The application's entity type the query starts from.</summary>
        static Type Root(Expression e)
        {
            while (e is MethodCallExpression call) e = call.Arguments[0];
            return ((ConstantExpression)e).Value.GetType().GetGenericArguments()[0];
        }
    }
}
