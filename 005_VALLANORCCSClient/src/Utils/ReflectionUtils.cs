namespace VALLANOR.CCS.Client.Utils
{
    using System;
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
    }
}
