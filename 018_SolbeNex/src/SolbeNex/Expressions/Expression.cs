// Stand-in for the SolbeNex.Expressions library (the maker's own code, not served): only the
// equality expression and the LDAP filter formatter that ADLayer uses.
using System;
using System.Text;

namespace SolbeNex.Expressions
{
    /// <summary>
    /// A condition on an attribute that a formatter turns into a query text.
    /// </summary>
    public class Expression
    {
        /// <summary>
        /// Initializes a new instance of the <see cref="Expression" /> class.
        /// </summary>
        /// <param name="attribute">The attribute name.</param>
        /// <param name="value">The value compared with.</param>
        private Expression(string attribute, object value)
        {
            Attribute = attribute;
            Value = value;
        }

        /// <summary>
        /// Gets the attribute name.
        /// </summary>
        public string Attribute { get; }

        /// <summary>
        /// Gets the value compared with.
        /// </summary>
        public object Value { get; }

        /// <summary>
        /// Creates the condition "attribute equals value".
        /// </summary>
        /// <typeparam name="T">The value type.</typeparam>
        /// <param name="attribute">The attribute name.</param>
        /// <param name="value">The value.</param>
        /// <returns>The expression.</returns>
        public static Expression Equals<T>(string attribute, T value)
        {
            if (string.IsNullOrEmpty(attribute)) throw new ArgumentNullException(nameof(attribute));
            return new Expression(attribute, value);
        }

        /// <summary>
        /// Formats the expression with the given formatter.
        /// </summary>
        /// <param name="formatter">The formatter.</param>
        /// <returns>The query text.</returns>
        public string ToString(LdapFormatter formatter)
        {
            return formatter.Format(this);
        }
    }

    /// <summary>
    /// Formats expressions as LDAP search filters (RFC 4515).
    /// </summary>
    public class LdapFormatter
    {
        /// <summary>
        /// Formats an equality expression as "(attribute=value)", with the filter's special
        /// characters in the value escaped.
        /// </summary>
        /// <param name="expression">The expression.</param>
        /// <returns>The filter.</returns>
        public string Format(Expression expression)
        {
            var value = new StringBuilder();
            foreach (char c in Convert.ToString(expression.Value) ?? string.Empty)
            {
                switch (c)
                {
                    case '\\': value.Append(@"\5c"); break;
                    case '*': value.Append(@"\2a"); break;
                    case '(': value.Append(@"\28"); break;
                    case ')': value.Append(@"\29"); break;
                    case '\0': value.Append(@"\00"); break;
                    default: value.Append(c); break;
                }
            }
            return "(" + expression.Attribute + "=" + value + ")";
        }
    }
}
