// Stand-in for the store provider of the server's Entity Framework 4 contexts: no EF4 provider for
// any database runs here, so the rows are read from and written to PostgreSQL through Npgsql, with
// table and column names from the context's store model (SSDL). Reads load every entity set of the
// context and attach the rows (EF4 then fixes up the navigation properties from the foreign keys);
// saves turn the context's added, modified and deleted entries into parameterised SQL.
using System;
using System.Collections.Generic;
using System.Data;
using DataState = System.Data.EntityState;
using System.Data.Metadata.Edm;
using System.Data.Objects;
using System.Linq;
using System.Runtime.CompilerServices;
using Npgsql;

namespace Microsoft.LightSwitch.ServerGenerated.Implementation
{
    internal static class PostgresStore
    {
        static readonly ConditionalWeakTable<ObjectContext, object> loaded = new ConditionalWeakTable<ObjectContext, object>();

        static EntityContainer Container(ObjectContext context, DataSpace space)
            => context.MetadataWorkspace.GetItems<EntityContainer>(space).Single();

        internal static string SetOf(ObjectContext context, Type clrType)
            => Container(context, DataSpace.CSpace).BaseEntitySets.OfType<EntitySet>().First(s => s.ElementType.Name == clrType.Name).Name;

        static EntitySet StoreSet(ObjectContext context, EntitySetBase set)
            => Container(context, DataSpace.SSpace).BaseEntitySets.OfType<EntitySet>().Single(s => s.Name == set.Name);

        static string Table(EntitySet storeSet)
        {
            var table = storeSet.MetadataProperties.FirstOrDefault(p => p.Name == "Table")?.Value as string;
            return Quote(string.IsNullOrEmpty(table) ? storeSet.Name : table);
        }

        static string Quote(string name) => "\"" + name.Replace("\"", "\"\"") + "\"";

        static bool IsIdentity(EdmProperty storeProperty)
            => storeProperty.TypeUsage.Facets.TryGetValue("StoreGeneratedPattern", false, out var facet) && Equals(facet.Value?.ToString(), "Identity")
               || storeProperty.MetadataProperties.Any(p => p.Name.EndsWith("StoreGeneratedPattern") && Equals(p.Value?.ToString(), "Identity"));

        static Type ClrType(ObjectContext context, EntityType type)
        {
            var objectType = (EntityType)context.MetadataWorkspace.GetObjectSpaceType(type);
            return ((ObjectItemCollection)context.MetadataWorkspace.GetItemCollection(DataSpace.OSpace)).GetClrType(objectType);
        }

        static object ToClr(object value, Type type)
        {
            if (value == null || value is DBNull) return null;
            var target = Nullable.GetUnderlyingType(type) ?? type;
            return target.IsInstanceOfType(value) ? value : Convert.ChangeType(value, target);
        }

        static object ToDb(object value) => value ?? DBNull.Value;

        /// <summary>Loads the rows of every entity set of the context once; rows the context already tracks stay as they are.</summary>
        internal static void Load(ObjectContext context, string connectionString, Func<Type, object> create)
        {
            if (loaded.TryGetValue(context, out _)) return;
            var container = Container(context, DataSpace.CSpace);
            using (var connection = new NpgsqlConnection(connectionString))
            {
                connection.Open();
                foreach (var set in container.BaseEntitySets.OfType<EntitySet>())
                {
                    var type = ClrType(context, set.ElementType);
                    var properties = set.ElementType.Properties.ToList();
                    var sql = "SELECT " + string.Join(", ", properties.Select(p => Quote(p.Name))) + " FROM " + Table(StoreSet(context, set));
                    var rows = new List<object[]>();
                    using (var command = new NpgsqlCommand(sql, connection))
                    using (var reader = command.ExecuteReader())
                        while (reader.Read())
                        {
                            var values = new object[properties.Count];
                            reader.GetValues(values);
                            rows.Add(values);
                        }
                    foreach (var values in rows)
                    {
                        var key = new EntityKey(container.Name + "." + set.Name,
                            set.ElementType.KeyMembers.Select(k => new KeyValuePair<string, object>(k.Name,
                                ToClr(values[properties.FindIndex(p => p.Name == k.Name)], type.GetProperty(k.Name).PropertyType))));
                        if (context.ObjectStateManager.TryGetObjectStateEntry(key, out _)) continue;
                        var entity = create(type);
                        for (var i = 0; i < properties.Count; i++)
                        {
                            var property = type.GetProperty(properties[i].Name);
                            property.SetValue(entity, ToClr(values[i], property.PropertyType));
                        }
                        context.AttachTo(set.Name, entity);
                    }
                }
            }
            loaded.Add(context, true);
        }

        /// <summary>The stored entities of an entity set (those not added since), in key order.</summary>
        internal static IEnumerable<T> Stored<T>(ObjectContext context, string entitySet)
            => context.ObjectStateManager.GetObjectStateEntries(DataState.Unchanged | DataState.Modified)
                .Where(e => !e.IsRelationship && e.EntitySet.Name == entitySet && e.Entity is T)
                .OrderBy(e => e.EntityKey.EntityKeyValues.Select(k => k.Value).FirstOrDefault() as IComparable)
                .Select(e => (T)e.Entity).ToList();

        /// <summary>Writes the context's changes in one transaction, then accepts them.</summary>
        internal static void Save(ObjectContext context, string connectionString)
        {
            context.DetectChanges();
            var entries = context.ObjectStateManager.GetObjectStateEntries(DataState.Added | DataState.Modified | DataState.Deleted)
                .Where(e => !e.IsRelationship).ToList();
            if (entries.Count == 0) return;
            var constraints = Container(context, DataSpace.CSpace).BaseEntitySets.OfType<AssociationSet>()
                .SelectMany(a => a.ElementType.ReferentialConstraints).ToList();
            using (var connection = new NpgsqlConnection(connectionString))
            {
                connection.Open();
                using (var transaction = connection.BeginTransaction())
                {
                    var inserted = new HashSet<ObjectStateEntry>();
                    foreach (var entry in entries.Where(e => e.State == DataState.Added))
                        Insert(context, connection, entry, constraints, inserted);
                    foreach (var entry in entries.Where(e => e.State == DataState.Modified))
                        Update(context, connection, entry);
                    foreach (var entry in entries.Where(e => e.State == DataState.Deleted).OrderByDescending(e => Depth(e.EntitySet.ElementType, constraints)))
                        Delete(context, connection, entry);
                    transaction.Commit();
                }
            }
            context.AcceptAllChanges();
        }

        static int Depth(EntityTypeBase type, List<ReferentialConstraint> constraints)
        {
            var depth = 0;
            foreach (var c in constraints.Where(c => ((RefType)c.ToRole.TypeUsage.EdmType).ElementType == type && ((RefType)c.FromRole.TypeUsage.EdmType).ElementType != type))
                depth = Math.Max(depth, 1 + Depth(((RefType)c.FromRole.TypeUsage.EdmType).ElementType, constraints));
            return depth;
        }

        static void Insert(ObjectContext context, NpgsqlConnection connection, ObjectStateEntry entry, List<ReferentialConstraint> constraints, HashSet<ObjectStateEntry> inserted)
        {
            if (!inserted.Add(entry)) return;
            var entity = entry.Entity;
            var type = entity.GetType();
            var entityType = (EntityType)entry.EntitySet.ElementType;

            // The principals this entity refers to go first; their keys are copied into its foreign keys.
            foreach (var navigation in entityType.NavigationProperties)
            {
                var constraint = constraints.FirstOrDefault(c => c.ToRole == navigation.FromEndMember && c.FromRole == navigation.ToEndMember);
                if (constraint == null) continue;
                var principal = type.GetProperty(navigation.Name)?.GetValue(entity);
                if (principal == null) continue;
                if (context.ObjectStateManager.TryGetObjectStateEntry(principal, out var principalEntry) && principalEntry.State == DataState.Added)
                    Insert(context, connection, principalEntry, constraints, inserted);
                for (var i = 0; i < constraint.ToProperties.Count; i++)
                {
                    var value = principal.GetType().GetProperty(constraint.FromProperties[i].Name).GetValue(principal);
                    var target = type.GetProperty(constraint.ToProperties[i].Name);
                    if (!Equals(target.GetValue(entity), value)) target.SetValue(entity, value);
                }
            }

            var storeProperties = StoreSet(context, entry.EntitySet).ElementType.Properties.ToDictionary(p => p.Name);
            var columns = entityType.Properties.Where(p => !(storeProperties.TryGetValue(p.Name, out var s) && IsIdentity(s))).ToList();
            var generated = entityType.Properties.Where(p => storeProperties.TryGetValue(p.Name, out var s) && IsIdentity(s)).ToList();
            var sql = "INSERT INTO " + Table(StoreSet(context, entry.EntitySet))
                      + (columns.Count == 0 ? " DEFAULT VALUES" : " (" + string.Join(", ", columns.Select(c => Quote(c.Name))) + ") VALUES (" + string.Join(", ", columns.Select((c, i) => "@p" + i)) + ")")
                      + (generated.Count == 0 ? "" : " RETURNING " + string.Join(", ", generated.Select(g => Quote(g.Name))));
            using (var command = new NpgsqlCommand(sql, connection))
            {
                for (var i = 0; i < columns.Count; i++)
                    command.Parameters.AddWithValue("p" + i, ToDb(type.GetProperty(columns[i].Name).GetValue(entity)));
                using (var reader = command.ExecuteReader())
                    if (generated.Count > 0 && reader.Read())
                        for (var i = 0; i < generated.Count; i++)
                        {
                            var property = type.GetProperty(generated[i].Name);
                            property.SetValue(entity, ToClr(reader.GetValue(i), property.PropertyType));
                        }
            }
        }

        static void Update(ObjectContext context, NpgsqlConnection connection, ObjectStateEntry entry)
        {
            var modified = entry.GetModifiedProperties().ToList();
            if (modified.Count == 0) return;
            var type = entry.Entity.GetType();
            var keys = entry.EntityKey.EntityKeyValues;
            var sql = "UPDATE " + Table(StoreSet(context, entry.EntitySet)) + " SET "
                      + string.Join(", ", modified.Select((m, i) => Quote(m) + " = @p" + i))
                      + " WHERE " + string.Join(" AND ", keys.Select((k, i) => Quote(k.Key) + " = @k" + i));
            using (var command = new NpgsqlCommand(sql, connection))
            {
                for (var i = 0; i < modified.Count; i++)
                    command.Parameters.AddWithValue("p" + i, ToDb(type.GetProperty(modified[i]).GetValue(entry.Entity)));
                for (var i = 0; i < keys.Length; i++)
                    command.Parameters.AddWithValue("k" + i, keys[i].Value);
                // When the row count is not exactly one, this throws
                // System.Data.DBConcurrencyException. Entity Framework's own SaveChanges reports
                // an update that touches no row with OptimisticConcurrencyException instead.
                if (command.ExecuteNonQuery() != 1)
                    throw new DBConcurrencyException("The " + entry.EntitySet.Name + " row being updated no longer exists.");
            }
        }

        static void Delete(ObjectContext context, NpgsqlConnection connection, ObjectStateEntry entry)
        {
            var keys = entry.EntityKey.EntityKeyValues;
            var sql = "DELETE FROM " + Table(StoreSet(context, entry.EntitySet)) + " WHERE "
                      + string.Join(" AND ", keys.Select((k, i) => Quote(k.Key) + " = @k" + i));
            using (var command = new NpgsqlCommand(sql, connection))
            {
                for (var i = 0; i < keys.Length; i++)
                    command.Parameters.AddWithValue("k" + i, keys[i].Value);
                // The row count is not checked here, so deleting a row that is already gone gives
                // no error. Entity Framework's own SaveChanges throws
                // OptimisticConcurrencyException when a delete touches no row.
                command.ExecuteNonQuery();
            }
        }
    }
}
