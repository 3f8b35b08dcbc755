// Stand-in for SQL Server: the T-SQL data types the project's schema declares, how their values are
// stored in SQLite (GUIDs and datetimes as text, decimals as numbers) and read back as .NET values.
using System;
using System.Globalization;

namespace Garvilix.Stubs.SqlServer
{
    /// <summary>The T-SQL types this stand-in knows.</summary>
    public enum SqlKind
    {
        Int, BigInt, SmallInt, TinyInt, Bit, Decimal, Float, Real, DateTime, Date, DateTime2, Guid,
        NVarChar, VarChar, NChar, Char, VarBinary, Binary
    }

    /// <summary>A declared T-SQL type: kind plus length (characters or bytes, -1 = max) or precision/scale.</summary>
    public sealed class SqlType
    {
        public SqlKind Kind;
        public int Length;
        public byte Precision;
        public byte Scale;

        public SqlType(SqlKind kind, int length = 0, byte precision = 0, byte scale = 0)
        {
            Kind = kind; Length = length; Precision = precision; Scale = scale;
        }

        public static readonly SqlType Int = new SqlType(SqlKind.Int);
        public static readonly SqlType BigInt = new SqlType(SqlKind.BigInt);
        public static readonly SqlType Bit = new SqlType(SqlKind.Bit);
        public static readonly SqlType Float = new SqlType(SqlKind.Float);
        public static readonly SqlType DateTime = new SqlType(SqlKind.DateTime);
        public static readonly SqlType Guid = new SqlType(SqlKind.Guid);
        public static readonly SqlType NVarCharMax = new SqlType(SqlKind.NVarChar, -1);
        public static readonly SqlType VarBinaryMax = new SqlType(SqlKind.VarBinary, -1);

        public bool IsString => Kind == SqlKind.NVarChar || Kind == SqlKind.VarChar || Kind == SqlKind.NChar || Kind == SqlKind.Char;
        public bool IsDate => Kind == SqlKind.DateTime || Kind == SqlKind.Date || Kind == SqlKind.DateTime2;

        /// <summary>Parses a T-SQL type name with its arguments ("nvarchar", "255"; "decimal", "18", "4"; "nvarchar", "max").</summary>
        public static SqlType Parse(string name, string[] args)
        {
            int Arg(int i, int dflt) => args.Length > i ? (args[i].Equals("max", StringComparison.OrdinalIgnoreCase) ? -1 : int.Parse(args[i], CultureInfo.InvariantCulture)) : dflt;
            switch (name.ToLowerInvariant())
            {
                case "int": case "integer": return new SqlType(SqlKind.Int);
                case "bigint": return new SqlType(SqlKind.BigInt);
                case "smallint": return new SqlType(SqlKind.SmallInt);
                case "tinyint": return new SqlType(SqlKind.TinyInt);
                case "bit": return new SqlType(SqlKind.Bit);
                case "decimal": case "numeric": return new SqlType(SqlKind.Decimal, 0, (byte)Arg(0, 18), (byte)Arg(1, 0));
                // Money and smallmoney become decimal(19,4) and decimal(10,4) here, so they read
                // back as decimal and report SqlDbType 5. SQL Server keeps them as money types,
                // which SqlDbType.Money stands for.
                case "money": return new SqlType(SqlKind.Decimal, 0, 19, 4);
                case "smallmoney": return new SqlType(SqlKind.Decimal, 0, 10, 4);
                case "float": return new SqlType(SqlKind.Float);
                case "real": return new SqlType(SqlKind.Real);
                // Smalldatetime is treated as datetime and keeps 1/300 s precision. SQL Server
                // rounds a smalldatetime to the minute.
                case "datetime": case "smalldatetime": return new SqlType(SqlKind.DateTime);
                case "date": return new SqlType(SqlKind.Date);
                case "datetime2": return new SqlType(SqlKind.DateTime2, 0, 0, (byte)Arg(0, 7));
                case "uniqueidentifier": return new SqlType(SqlKind.Guid);
                case "nvarchar": case "sysname": return new SqlType(SqlKind.NVarChar, name.Equals("sysname", StringComparison.OrdinalIgnoreCase) ? 128 : Arg(0, 1));
                case "varchar": return new SqlType(SqlKind.VarChar, Arg(0, 1));
                case "nchar": return new SqlType(SqlKind.NChar, Arg(0, 1));
                case "char": return new SqlType(SqlKind.Char, Arg(0, 1));
                // Xml becomes nvarchar(max), so its text is stored without the XML checks that SQL
                // Server applies to xml values.
                case "ntext": case "xml": return new SqlType(SqlKind.NVarChar, -1);
                case "text": return new SqlType(SqlKind.VarChar, -1);
                case "varbinary": return new SqlType(SqlKind.VarBinary, Arg(0, 1));
                case "binary": return new SqlType(SqlKind.Binary, Arg(0, 1));
                case "image": return new SqlType(SqlKind.VarBinary, -1);
                // An unknown type name gives null here. SQL Server raises an error when it cannot
                // find a data type.
                default: return null;
            }
        }

        /// <summary>The column type written into the SQLite DDL: it sets the affinity and still names the T-SQL type.</summary>
        public string SqliteDecl
        {
            get
            {
                switch (Kind)
                {
                    case SqlKind.Guid: return "GUIDTEXT";
                    case SqlKind.DateTime: return "DATETIMETEXT";
                    case SqlKind.Date: return "DATETEXT";
                    case SqlKind.DateTime2: return "DATETIME2TEXT";
                    case SqlKind.Decimal: return "DECIMAL_" + Precision + "_" + Scale;
                    case SqlKind.Float: return "FLOAT";
                    case SqlKind.Real: return "REALFLOAT";
                    case SqlKind.VarBinary: case SqlKind.Binary: return "BLOB";
                    case SqlKind.NVarChar: case SqlKind.VarChar: case SqlKind.NChar: case SqlKind.Char:
                        return Kind.ToString().ToUpperInvariant() + "_" + (Length < 0 ? "MAX" : Length.ToString(CultureInfo.InvariantCulture));
                    default: return Kind.ToString().ToUpperInvariant();
                }
            }
        }

        /// <summary>Reads back a type from a SQLite declared type as written by <see cref="SqliteDecl"/>.</summary>
        public static SqlType FromDecl(string decl)
        {
            if (string.IsNullOrEmpty(decl)) return null;
            string d = decl.ToUpperInvariant();
            if (d == "GUIDTEXT") return Guid;
            if (d == "DATETIMETEXT") return DateTime;
            if (d == "DATETEXT") return new SqlType(SqlKind.Date);
            if (d == "DATETIME2TEXT") return new SqlType(SqlKind.DateTime2, 0, 0, 7);
            if (d == "REALFLOAT") return new SqlType(SqlKind.Real);
            if (d == "INTEGER") return Int;
            string[] parts = d.Split('_');
            if (parts[0] == "BLOB") return VarBinaryMax;
            if (parts[0] == "TEXT") return NVarCharMax;
            return Parse(parts[0], parts[1..].Length == 0 ? Array.Empty<string>() : parts[1..]);
        }

        /// <summary>The SqlDbType value (System.Data) that DeriveParameters reads as MANAGED_DATA_TYPE.</summary>
        public short SqlDbType
        {
            get
            {
                switch (Kind)
                {
                    case SqlKind.BigInt: return 0;
                    case SqlKind.Binary: return 1;
                    case SqlKind.Bit: return 2;
                    case SqlKind.Char: return 3;
                    case SqlKind.DateTime: return 4;
                    case SqlKind.Decimal: return 5;
                    case SqlKind.Float: return 6;
                    case SqlKind.Int: return 8;
                    case SqlKind.NChar: return 10;
                    case SqlKind.NVarChar: return 12;
                    case SqlKind.Real: return 13;
                    case SqlKind.Guid: return 14;
                    case SqlKind.SmallInt: return 16;
                    case SqlKind.TinyInt: return 20;
                    case SqlKind.VarBinary: return 21;
                    case SqlKind.VarChar: return 22;
                    case SqlKind.Date: return 31;
                    case SqlKind.DateTime2: return 33;
                    default: return 12;
                }
            }
        }

        public string TypeName => Kind == SqlKind.Guid ? "uniqueidentifier" : Kind.ToString().ToLowerInvariant();

        /// <summary>A type for a value of unknown declaration (an expression column).</summary>
        public static SqlType OfValue(object v)
        {
            switch (v)
            {
                case long l: return l >= int.MinValue && l <= int.MaxValue ? Int : BigInt;
                case double _: return Float;
                case byte[] _: return VarBinaryMax;
                default: return NVarCharMax;
            }
        }
    }

    /// <summary>Conversions between SQLite storage values, .NET values and the stored text forms.</summary>
    public static class Values
    {
        public const string DateFormat = "yyyy-MM-dd HH:mm:ss.fff";
        static readonly string[] DateFormats =
        {
            "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm",
            "yyyyMMdd", "yyyyMMdd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss.FFFFFFFK", "yyyy-MM-dd HH:mm:ss.FFFFFFFK", "yyyy/MM/dd HH:mm:ss", "yyyy/MM/dd"
        };

        /// <summary>Rounds to SQL Server datetime precision (1/300 s), as SQL Server stores it.</summary>
        public static DateTime Round300(DateTime d)
        {
            long t300 = TimeToTicks300(d.TimeOfDay.Ticks);
            if (d.Date == DateTime.MaxValue.Date && t300 >= 300L * 86400)
                throw new SqlError(242, "The conversion of a datetime2 data type to a datetime data type resulted in an out-of-range value.");
            return d.Date.AddMilliseconds(Ticks300ToMs(t300));
        }

        public static long TimeToTicks300(long ticks) => (long)Math.Round(ticks * 300.0 / TimeSpan.TicksPerSecond, MidpointRounding.AwayFromZero);
        public static int Ticks300ToMs(long t300) => (int)(t300 * 10.0 / 3.0 + 0.5);

        public static bool TryParseDate(string s, out DateTime d)
        {
            s = s.Trim();
            if (DateTime.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, out d)) return true;
            return DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, out d);
        }

        public static string FormatDate(DateTime d) => Round300(d).ToString(DateFormat, CultureInfo.InvariantCulture);

        /// <summary>Stored text of a datetime2 value: <see cref="DateFormat"/> plus the digits below the millisecond that are not zero, so equal values give equal text.</summary>
        public static string FormatDate2(DateTime d)
        {
            string rest = (d.Ticks % TimeSpan.TicksPerMillisecond).ToString("D4", CultureInfo.InvariantCulture).TrimEnd('0');
            return d.ToString(DateFormat, CultureInfo.InvariantCulture) + rest;
        }

        /// <summary>Normalises stored datetime text (used by the triggers on datetime columns).</summary>
        public static object NormDate(object v)
        {
            if (v is string s && TryParseDate(s, out var d)) return FormatDate(d);
            return v;
        }

        /// <summary>Turns a .NET value (from TDS) into a SQLite storage value.</summary>
        public static object ToStorage(object v)
        {
            switch (v)
            {
                case null: return null;
                case DBNull _: return null;
                case bool b: return b ? 1L : 0L;
                case byte b: return (long)b;
                case short s: return (long)s;
                case int i: return (long)i;
                case long l: return l;
                case decimal m: return m == decimal.Truncate(m) && Math.Abs(m) < long.MaxValue ? (object)(long)m : (double)m;
                case float f: return (double)f;
                case double d: return d;
                case Guid g: return g.ToString();
                case DateTime dt: return FormatDate2(dt);
                case string s: return s;
                case byte[] b: return b;
                default: return Convert.ToString(v, CultureInfo.InvariantCulture);
            }
        }

        /// <summary>Coerces a storage value to a declared T-SQL type (variable assignment, parameter binding).</summary>
        public static object Coerce(object v, SqlType t)
        {
            v = ToStorage(v);
            if (v == null || t == null) return v;
            switch (t.Kind)
            {
                case SqlKind.Guid:
                    if (v is string gs)
                    {
                        if (System.Guid.TryParse(gs, out var g)) return g.ToString();
                        throw new SqlError(8169, "Conversion failed when converting from a character string to uniqueidentifier.");
                    }
                    if (v is byte[] gb && gb.Length == 16) return new Guid(gb).ToString();
                    throw new SqlError(206, "Operand type clash: uniqueidentifier is incompatible with " + v.GetType().Name);
                case SqlKind.DateTime: case SqlKind.Date: case SqlKind.DateTime2:
                    DateTime d;
                    if (v is string ds)
                    {
                        if (!TryParseDate(ds, out d)) throw new SqlError(241, "Conversion failed when converting date and/or time from character string.");
                    }
                    else if (v is long || v is double) d = new DateTime(1900, 1, 1).AddDays(Convert.ToDouble(v));
                    else return v;
                    return t.Kind == SqlKind.Date ? FormatDate(d.Date) : t.Kind == SqlKind.DateTime2 ? FormatDate2(d) : FormatDate(d);
                case SqlKind.Int: case SqlKind.BigInt: case SqlKind.SmallInt: case SqlKind.TinyInt:
                    // The declared width is not checked. A string such as "300" coerced to tinyint
                    // stays 300, where SQL Server raises an arithmetic overflow error.
                    if (v is string ns)
                    {
                        if (long.TryParse(ns.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, out var n)) return n;
                        throw new SqlError(245, "Conversion failed when converting the varchar value '" + ns + "' to data type int.");
                    }
                    if (v is double dd) return (long)dd;
                    return v;
                case SqlKind.Bit:
                    // Any string other than "true" or "1" becomes 0 here. That includes strings
                    // such as "abc", which SQL Server rejects with a conversion error.
                    if (v is string bs) return bs.Equals("true", StringComparison.OrdinalIgnoreCase) || bs.Trim() == "1" ? 1L : 0L;
                    if (v is double bd) return bd != 0 ? 1L : 0L;
                    if (v is long bl) return bl != 0 ? 1L : 0L;
                    return v;
                case SqlKind.Decimal: case SqlKind.Float: case SqlKind.Real:
                    // Decimal targets get a double, and neither precision nor scale is checked.
                    // SQL Server rounds to the scale and raises an overflow error when a value
                    // exceeds the precision.
                    if (v is string fs)
                    {
                        if (double.TryParse(fs, NumberStyles.Float, CultureInfo.InvariantCulture, out var f)) return f;
                        throw new SqlError(8114, "Error converting data type nvarchar to numeric.");
                    }
                    return v;
                case SqlKind.VarBinary: case SqlKind.Binary:
                    return v;
                default:
                    // The declared Length is not applied. A string assigned to an nvarchar(10)
                    // variable keeps its full length, where SQL Server cuts it to 10 characters.
                    if (v is string) return v;
                    if (v is double sd) return sd.ToString("R", CultureInfo.InvariantCulture);
                    return Convert.ToString(v, CultureInfo.InvariantCulture);
            }
        }

        /// <summary>Turns a SQLite storage value into the .NET value sent for a column of type <paramref name="t"/>.</summary>
        public static object FromStorage(object v, SqlType t)
        {
            if (v == null) return null;
            switch (t.Kind)
            {
                case SqlKind.Guid:
                    if (v is byte[] b && b.Length == 16) return new Guid(b);
                    return System.Guid.Parse(Convert.ToString(v, CultureInfo.InvariantCulture));
                case SqlKind.DateTime: case SqlKind.Date: case SqlKind.DateTime2:
                    if (v is string s)
                    {
                        if (TryParseDate(s, out var d)) return t.Kind == SqlKind.DateTime ? Round300(d) : d;
                        throw new SqlError(241, "Conversion failed when converting date and/or time from character string.");
                    }
                    return new DateTime(1900, 1, 1).AddDays(Convert.ToDouble(v));
                case SqlKind.Int: return Convert.ToInt32(v is string ? long.Parse((string)v, CultureInfo.InvariantCulture) : v, CultureInfo.InvariantCulture);
                case SqlKind.BigInt: return Convert.ToInt64(v, CultureInfo.InvariantCulture);
                case SqlKind.SmallInt: return Convert.ToInt16(v, CultureInfo.InvariantCulture);
                case SqlKind.TinyInt: return Convert.ToByte(v, CultureInfo.InvariantCulture);
                case SqlKind.Bit:
                    if (v is string bs) return bs.Equals("true", StringComparison.OrdinalIgnoreCase) || bs.Trim() == "1";
                    return Convert.ToDouble(v, CultureInfo.InvariantCulture) != 0;
                case SqlKind.Decimal:
                    decimal m = v is string ms ? decimal.Parse(ms, NumberStyles.Float, CultureInfo.InvariantCulture) : Convert.ToDecimal(v, CultureInfo.InvariantCulture);
                    return Math.Round(m, t.Scale, MidpointRounding.AwayFromZero);
                case SqlKind.Float: return Convert.ToDouble(v, CultureInfo.InvariantCulture);
                case SqlKind.Real: return Convert.ToSingle(v, CultureInfo.InvariantCulture);
                case SqlKind.VarBinary: case SqlKind.Binary:
                    return v is byte[] bb ? bb : System.Text.Encoding.UTF8.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture));
                default:
                    if (v is double dv) return dv.ToString("R", CultureInfo.InvariantCulture);
                    return Convert.ToString(v, CultureInfo.InvariantCulture);
            }
        }
    }

    /// <summary>An error reported to the client as a TDS ERROR token with a SQL Server message number.</summary>
    public sealed class SqlError : Exception
    {
        public int Number;
        public byte Class;
        public byte State = 1;
        public SqlError(int number, string message, byte cls = 16) : base(message) { Number = number; Class = cls; }
    }
}
