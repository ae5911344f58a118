namespace VALLANOR.CCS.Client.Utils
{
    using System;
    using System.Collections;
    using System.Linq;
    using System.Linq.Expressions;
    using System.Reflection;
    using Newtonsoft.Json;

    public static class ReflectionUtils
    {
        /// <summary>
        /// Works only when the body is a plain member access. A value-type property passed as
        /// object, such as x =&gt; (object)x.Count, has a conversion body and yields null, as does
        /// a member without a JsonProperty name.
        /// </summary>
        public static string GetJsonPropertyNameFromExpression<TClass, TProperty>(
            Expression<Func<TClass, TProperty>> expression)
        {
            if (expression.Body is MemberExpression memberExpression)
            {
                return memberExpression.Member.GetCustomAttribute<JsonPropertyAttribute>()?.PropertyName;
            }

            return null;
        }

        public static bool IsNullable(Type nullableType)
        {
            // True for int?, false for int and for reference types such as string.
            return Nullable.GetUnderlyingType(nullableType) != null;
        }

        /// <summary>
        /// Sets the public field of that name; a target without it is left as it is.
        /// </summary>
        public static void SetFieldValue(object target, string fieldName, object value)
        {
            target.GetType().GetField(fieldName, BindingFlags.Public | BindingFlags.Instance)?.SetValue(target, value);
        }

        /// <summary>
        /// Sets the public property of that name (case ignored); a target without it is left as it
        /// is.
        /// </summary>
        public static void SetPropertyValue(object target, string propertyName, object value)
        {
            target.GetType().GetProperty(propertyName, BindingFlags.Public | BindingFlags.Instance | BindingFlags.IgnoreCase)?.SetValue(target, value);
        }

        /// <summary>
        /// Copies the properties of the source object (e.g. an anonymous object) onto the members
        /// of the same name (case ignored) of the instance. A nested object is copied into a new
        /// instance of the member's type and a list into a new array of the member's element
        /// type; members the instance lacks are skipped.
        /// </summary>
        public static void PopulateInstanceWithDynamicObject(object instance, object source)
        {
            const BindingFlags flags = BindingFlags.Public | BindingFlags.Instance | BindingFlags.IgnoreCase;

            foreach (var sourceProperty in source.GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance))
            {
                var property = instance.GetType().GetProperty(sourceProperty.Name, flags);
                var field = property == null ? instance.GetType().GetField(sourceProperty.Name, flags) : null;
                var memberType = property?.PropertyType ?? field?.FieldType;
                if (memberType == null)
                {
                    continue;
                }

                var value = ConvertValue(sourceProperty.GetValue(source), memberType);
                if (property != null)
                {
                    property.SetValue(instance, value);
                }
                else
                {
                    field.SetValue(instance, value);
                }
            }
        }

        private static object ConvertValue(object value, Type targetType)
        {
            if (value == null || targetType.IsInstanceOfType(value))
            {
                return value;
            }

            if (targetType.IsArray && value is IEnumerable items)
            {
                var elementType = targetType.GetElementType();
                var converted = items.Cast<object>().Select(item => ConvertValue(item, elementType)).ToArray();
                var array = Array.CreateInstance(elementType, converted.Length);
                Array.Copy(converted, array, converted.Length);
                return array;
            }

            if (value is IConvertible)
            {
                return targetType.IsEnum
                    ? Enum.Parse(targetType, value.ToString(), true)
                    : Convert.ChangeType(value, Nullable.GetUnderlyingType(targetType) ?? targetType);
            }

            var instance = Activator.CreateInstance(targetType);
            PopulateInstanceWithDynamicObject(instance, value);
            return instance;
        }
    }
}
