// Stand-in for Microsoft.Office.Project.Server.Library.Filter (PSLib is not served): builds the
// filter XML that the PSI Read* methods take (tables, fields, criteria).
using System.Collections.Generic;
using System.Xml.Linq;

namespace Microsoft.Office.Project.Server.Library
{
    /// <summary>A PSI read filter: the table, the fields returned and the criteria rows must meet.</summary>
    public class Filter
    {
        /// <summary>Comparison of a field with a value.</summary>
        public enum FieldOperationType
        {
            Equal
        }

        /// <summary>A criteria element.</summary>
        public abstract class Operator
        {
            internal abstract XElement ToXml();
        }

        /// <summary>A column of a table that the filter returns.</summary>
        public class Field
        {
            public Field(string tableName, string fieldName)
            {
                TableName = tableName;
                FieldName = fieldName;
            }

            public string TableName { get; }

            public string FieldName { get; }
        }

        /// <summary>Compares one field with one value.</summary>
        public class FieldOperator : Operator
        {
            private readonly FieldOperationType _operation;
            private readonly string _fieldName;
            private readonly object[] _values;

            public FieldOperator(FieldOperationType operation, string fieldName, params object[] values)
            {
                _operation = operation;
                _fieldName = fieldName;
                _values = values ?? new object[0];
            }

            internal override XElement ToXml()
            {
                var element = new XElement("FieldOperator",
                    new XAttribute("fieldOperationType", _operation),
                    new XAttribute("fieldName", _fieldName));
                foreach (var value in _values)
                {
                    element.Add(new XElement("Operand", value));
                }
                return element;
            }
        }

        public string FilterTableName { get; set; }

        public List<Field> Fields { get; } = new List<Field>();

        public Operator Criteria { get; set; }

        /// <summary>The filter as the XML string the PSI methods take.</summary>
        public string GetXml()
        {
            var filter = new XElement("Filter", new XAttribute("filterTableName", FilterTableName ?? string.Empty));
            var fields = new XElement("Fields");
            foreach (var field in Fields)
            {
                fields.Add(new XElement("Field",
                    new XAttribute("tableName", field.TableName),
                    new XAttribute("fieldName", field.FieldName)));
            }
            filter.Add(fields);
            if (Criteria != null)
            {
                filter.Add(new XElement("Criteria", Criteria.ToXml()));
            }
            return filter.ToString(SaveOptions.DisableFormatting);
        }
    }
}
