// Stand-in for the AutoMapper.Data package (not served): AddDataReaderMapping lets a mapper built
// from AutoMapper's configuration map an IDataReader to an object or a list of objects, copying each
// column into the writable property of the same name (DBNull becomes null or the default value).
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;

namespace AutoMapper.Data
{
    public static class ConfigurationExtensions
    {
        /// <summary>
        /// Puts the data reader mapper in front of AutoMapper's own mappers, so a reader (which is
        /// also enumerable) is read record by record by column name.
        /// </summary>
        public static void AddDataReaderMapping(this IMapperConfigurationExpression configuration)
        {
            if (!configuration.Mappers.OfType<DataReaderMapper>().Any())
            {
                configuration.Mappers.Insert(0, new DataReaderMapper());
            }
        }
    }

    /// <summary>
    /// Maps an IDataReader to T, List&lt;T&gt;, IList&lt;T&gt;, IEnumerable&lt;T&gt; or T[].
    /// </summary>
    public class DataReaderMapper : IObjectMapper
    {
        public bool IsMatch(TypePair context)
        {
            return typeof(IDataReader).IsAssignableFrom(context.SourceType) && !typeof(IDataReader).IsAssignableFrom(context.DestinationType);
        }

        public Expression MapExpression(IConfigurationProvider configurationProvider, ProfileMap profileMap, IMemberMap memberMap, Expression sourceExpression, Expression destExpression, Expression contextExpression)
        {
            var destinationType = destExpression.Type;
            var elementType = ElementType(destinationType);
            var reader = Expression.Convert(sourceExpression, typeof(IDataReader));
            if (elementType == null)
            {
                var readOne = typeof(DataReaderMapper).GetMethod(nameof(ReadOne)).MakeGenericMethod(destinationType);
                return Expression.Call(readOne, reader);
            }
            var readAll = typeof(DataReaderMapper).GetMethod(nameof(ReadAll)).MakeGenericMethod(elementType);
            Expression list = Expression.Call(readAll, reader);
            if (destinationType.IsArray)
            {
                list = Expression.Call(typeof(Enumerable).GetMethod(nameof(Enumerable.ToArray)).MakeGenericMethod(elementType), list);
            }
            return Expression.Convert(list, destinationType);
        }

        private static Type ElementType(Type destinationType)
        {
            if (destinationType.IsArray)
            {
                return destinationType.GetElementType();
            }
            if (destinationType.IsGenericType)
            {
                var definition = destinationType.GetGenericTypeDefinition();
                if (definition == typeof(List<>) || definition == typeof(IList<>) || definition == typeof(IEnumerable<>) || definition == typeof(ICollection<>))
                {
                    return destinationType.GetGenericArguments()[0];
                }
            }
            return null;
        }

        /// <summary>
        /// Reads every remaining record of the reader.
        /// </summary>
        public static List<T> ReadAll<T>(IDataReader reader)
        {
            var result = new List<T>();
            if (reader == null)
            {
                return result;
            }
            var columns = Columns<T>(reader);
            while (reader.Read())
            {
                result.Add(Record<T>(reader, columns));
            }
            return result;
        }

        /// <summary>
        /// Reads the next record of the reader; default(T) when there is none.
        /// </summary>
        public static T ReadOne<T>(IDataReader reader)
        {
            if (reader == null || !reader.Read())
            {
                return default(T);
            }
            return Record<T>(reader, Columns<T>(reader));
        }

        private static PropertyInfo[] Columns<T>(IDataRecord reader)
        {
            var properties = new PropertyInfo[reader.FieldCount];
            for (int i = 0; i < reader.FieldCount; i++)
            {
                var property = typeof(T).GetProperty(reader.GetName(i), BindingFlags.Public | BindingFlags.Instance | BindingFlags.IgnoreCase);
                properties[i] = property != null && property.CanWrite ? property : null;
            }
            return properties;
        }

        private static T Record<T>(IDataRecord reader, PropertyInfo[] columns)
        {
            object item = Activator.CreateInstance(typeof(T));
            for (int i = 0; i < columns.Length; i++)
            {
                var property = columns[i];
                if (property == null)
                {
                    continue;
                }
                var value = reader.GetValue(i);
                var targetType = Nullable.GetUnderlyingType(property.PropertyType) ?? property.PropertyType;
                if (value == null || value is DBNull)
                {
                    value = property.PropertyType.IsValueType && Nullable.GetUnderlyingType(property.PropertyType) == null ? Activator.CreateInstance(property.PropertyType) : null;
                }
                else if (!targetType.IsInstanceOfType(value))
                {
                    value = targetType.IsEnum ? Enum.ToObject(targetType, value) : Convert.ChangeType(value, targetType);
                }
                property.SetValue(item, value);
            }
            return (T)item;
        }
    }
}
