// Stand-in for Project Server: the PSI DataSets the stand-in answers with (only the tables and columns that Garvilix.PSCPSI
// reads or that its DataSets require), written as the XmlSerializer reads a DataSet: inline schema, then diffgram.
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Xml;
using System.Xml.Linq;

namespace ProjectServerStandIn
{
  /// <summary>
  /// The shape of one PSI DataSet: its name (and so its namespace) and its tables, each with key and typed columns.
  /// </summary>
  public class PsiDataSet
  {
    private readonly string _name;
    private readonly List<Tuple<string, string, string[]>> _tables = new List<Tuple<string, string, string[]>>();

    public PsiDataSet(string name)
    {
      _name = name;
    }

    /// <summary>
    /// Adds a table; key is a comma-separated list of columns (or null), each column is "NAME:Type" (a System type name).
    /// </summary>
    public PsiDataSet Table(string name, string key, params string[] columns)
    {
      _tables.Add(Tuple.Create(name, key, columns));
      return this;
    }

    public DataSet Create()
    {
      var data = new DataSet(_name) { Namespace = "http://schemas.microsoft.com/office/project/server/webservices/" + _name + "/" };
      foreach (var definition in _tables)
      {
        var table = data.Tables.Add(definition.Item1);
        foreach (var column in definition.Item3)
        {
          var parts = column.Split(':');
          var added = table.Columns.Add(parts[0], Type.GetType("System." + parts[1]));
          if (added.DataType == typeof(DateTime))
          {
            // Dates go out as written, without a time zone, as the client shows them.
            added.DateTimeMode = DataSetDateTime.Unspecified;
          }
        }
        if (definition.Item2 != null)
        {
          table.PrimaryKey = definition.Item2.Split(',').Select(c => table.Columns[c]).ToArray();
        }
      }
      return data;
    }

    /// <summary>
    /// The DataSet as an element holding its schema and its diffgram; the caller names the element.
    /// </summary>
    public static XElement ToXml(DataSet data)
    {
      data.AcceptChanges();
      var schema = new StringWriter();
      data.WriteXmlSchema(schema);
      // Type names as .NET Framework resolves them (this server runs on .NET, whose core library has another name).
      var schemaText = Regex.Replace(schema.ToString(), @"System\.Private\.CoreLib, Version=[^""]*", "mscorlib, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089");
      var diffgram = new StringWriter();
      data.WriteXml(diffgram, XmlWriteMode.DiffGram);
      return new XElement("Result", XElement.Parse(schemaText), XElement.Parse(diffgram.ToString()));
    }
  }
}
