// Stand-in for Microsoft Graph (not the real service): evaluates the OData $filter expressions
// that the Graph client sends (and/or/not, eq/ne/gt/ge/lt/le, any() lambdas over collections).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using Newtonsoft.Json.Linq;

namespace Garvilix.Stubs.Graph
{
    /// <summary>
    /// A parsed $filter expression, evaluated against one JSON item.
    /// </summary>
    public class ODataFilter
    {
        private readonly Node _root;

        private ODataFilter(Node root)
        {
            _root = root;
        }

        /// <summary>
        /// Parses the expression; empty text matches every item. Throws FormatException on
        /// malformed text.
        /// </summary>
        public static ODataFilter Parse(string text)
        {
            if (string.IsNullOrWhiteSpace(text))
            {
                return new ODataFilter(null);
            }

            var parser = new Parser(Tokenize(text));
            var root = parser.ParseOr();
            if (!parser.AtEnd)
            {
                throw new FormatException("Unexpected '" + parser.Peek + "' in filter.");
            }

            return new ODataFilter(root);
        }

        public bool Matches(JToken item)
        {
            return _root == null || Truth(_root.Evaluate(item, new Dictionary<string, JToken>()));
        }

        private static bool Truth(JToken value)
        {
            return value != null && value.Type == JTokenType.Boolean && (bool)value;
        }

        #region Tokens

        private static List<string> Tokenize(string text)
        {
            var tokens = new List<string>();
            int i = 0;
            while (i < text.Length)
            {
                char c = text[i];
                if (char.IsWhiteSpace(c))
                {
                    i++;
                }
                else if (c == '(' || c == ')' || c == ':' || c == ',')
                {
                    tokens.Add(c.ToString());
                    i++;
                }
                else if (c == '\'')
                {
                    // A quote is doubled inside a literal; the token keeps its opening quote as a
                    // marker.
                    var literal = new StringBuilder("'");
                    i++;
                    while (true)
                    {
                        if (i >= text.Length)
                        {
                            throw new FormatException("Unterminated string literal in filter.");
                        }

                        if (text[i] == '\'')
                        {
                            if (i + 1 < text.Length && text[i + 1] == '\'')
                            {
                                literal.Append('\'');
                                i += 2;
                                continue;
                            }

                            i++;
                            break;
                        }

                        literal.Append(text[i]);
                        i++;
                    }

                    tokens.Add(literal.ToString());
                }
                else
                {
                    int start = i;
                    while (i < text.Length && !char.IsWhiteSpace(text[i]) && "():,'".IndexOf(text[i]) < 0)
                    {
                        i++;
                    }

                    tokens.Add(text.Substring(start, i - start));
                }
            }

            return tokens;
        }

        #endregion

        #region Parser

        private class Parser
        {
            private readonly List<string> _tokens;
            private int _position;

            public Parser(List<string> tokens)
            {
                _tokens = tokens;
            }

            public bool AtEnd => _position >= _tokens.Count;

            public string Peek => AtEnd ? null : _tokens[_position];

            private bool IsWord(string word)
            {
                return !AtEnd && _tokens[_position][0] != '\'' && string.Equals(_tokens[_position], word, StringComparison.OrdinalIgnoreCase);
            }

            private string Next()
            {
                if (AtEnd)
                {
                    throw new FormatException("Unexpected end of filter.");
                }

                return _tokens[_position++];
            }

            private void Expect(string token)
            {
                var next = Next();
                if (next != token)
                {
                    throw new FormatException("Expected '" + token + "' but found '" + next + "' in filter.");
                }
            }

            public Node ParseOr()
            {
                var left = ParseAnd();
                while (IsWord("or"))
                {
                    Next();
                    left = new Logical("or", left, ParseAnd());
                }

                return left;
            }

            private Node ParseAnd()
            {
                var left = ParseUnary();
                while (IsWord("and"))
                {
                    Next();
                    left = new Logical("and", left, ParseUnary());
                }

                return left;
            }

            private Node ParseUnary()
            {
                if (IsWord("not"))
                {
                    Next();
                    return new Not(ParseUnary());
                }

                var left = ParseOperand();
                foreach (var op in new[] { "eq", "ne", "gt", "ge", "lt", "le" })
                {
                    if (IsWord(op))
                    {
                        Next();
                        return new Comparison(op, left, ParseOperand());
                    }
                }

                return left;
            }

            private Node ParseOperand()
            {
                var token = Next();
                if (token == "(")
                {
                    var inner = ParseOr();
                    Expect(")");
                    return inner;
                }

                if (token[0] == '\'')
                {
                    return new Literal(new JValue(token.Substring(1)));
                }

                if (token == "null")
                {
                    return new Literal(JValue.CreateNull());
                }

                if (token == "true" || token == "false")
                {
                    return new Literal(new JValue(token == "true"));
                }

                decimal number;
                if (char.IsDigit(token[0]) || token[0] == '-')
                {
                    if (decimal.TryParse(token, NumberStyles.Number, CultureInfo.InvariantCulture, out number))
                    {
                        return new Literal(new JValue(number));
                    }
                }

                // A path, possibly ending in a lambda: "categories/any(a: a eq 'x')".
                var slash = token.LastIndexOf('/');
                if (slash > 0 && Peek == "(" &&
                    (token.Substring(slash + 1).Equals("any", StringComparison.OrdinalIgnoreCase) ||
                     token.Substring(slash + 1).Equals("all", StringComparison.OrdinalIgnoreCase)))
                {
                    Expect("(");
                    var variable = Next();
                    Expect(":");
                    var body = ParseOr();
                    Expect(")");
                    return new Lambda(token.Substring(0, slash), token.Substring(slash + 1).ToLowerInvariant(), variable, body);
                }

                // This stub parses no function calls: in startswith(subject,'x') the name becomes
                // a plain path and the following '(' makes Parse throw FormatException, whereas
                // Graph accepts string functions such as startswith in $filter.
                return new PathNode(token);
            }
        }

        #endregion

        #region Nodes

        private abstract class Node
        {
            public abstract JToken Evaluate(JToken item, Dictionary<string, JToken> variables);
        }

        private class Literal : Node
        {
            public readonly JValue Value;

            public Literal(JValue value)
            {
                Value = value;
            }

            public override JToken Evaluate(JToken item, Dictionary<string, JToken> variables)
            {
                return Value;
            }
        }

        private class PathNode : Node
        {
            public readonly string[] Parts;

            public PathNode(string path)
            {
                Parts = path.Split('/');
            }

            public override JToken Evaluate(JToken item, Dictionary<string, JToken> variables)
            {
                JToken current;
                int first = 0;
                if (variables.TryGetValue(Parts[0], out current))
                {
                    first = 1;
                }
                else
                {
                    current = item;
                }

                for (int i = first; i < Parts.Length; i++)
                {
                    current = Property(current, Parts[i]);
                }

                return current;
            }
        }

        private class Logical : Node
        {
            private readonly string _op;
            public readonly Node Left;
            public readonly Node Right;

            public Logical(string op, Node left, Node right)
            {
                _op = op;
                Left = left;
                Right = right;
            }

            public override JToken Evaluate(JToken item, Dictionary<string, JToken> variables)
            {
                bool left = Truth(Left.Evaluate(item, variables));
                bool result = _op == "and" ? left && Truth(Right.Evaluate(item, variables)) : left || Truth(Right.Evaluate(item, variables));
                return new JValue(result);
            }
        }

        private class Not : Node
        {
            private readonly Node _inner;

            public Not(Node inner)
            {
                _inner = inner;
            }

            public override JToken Evaluate(JToken item, Dictionary<string, JToken> variables)
            {
                return new JValue(!Truth(_inner.Evaluate(item, variables)));
            }
        }

        private class Comparison : Node
        {
            public readonly string Op;
            public readonly Node Left;
            public readonly Node Right;

            public Comparison(string op, Node left, Node right)
            {
                Op = op;
                Left = left;
                Right = right;
            }

            public override JToken Evaluate(JToken item, Dictionary<string, JToken> variables)
            {
                var left = Left.Evaluate(item, variables);
                var right = Right.Evaluate(item, variables);
                bool leftNull = left == null || left.Type == JTokenType.Null;
                bool rightNull = right == null || right.Type == JTokenType.Null;

                if (leftNull || rightNull)
                {
                    bool bothNull = leftNull && rightNull;
                    return new JValue(Op == "eq" ? bothNull : Op == "ne" ? !bothNull : false);
                }

                int order;
                if ((left.Type == JTokenType.Integer || left.Type == JTokenType.Float) && (right.Type == JTokenType.Integer || right.Type == JTokenType.Float))
                {
                    order = ((decimal)left).CompareTo((decimal)right);
                }
                else if (left.Type == JTokenType.Boolean && right.Type == JTokenType.Boolean)
                {
                    order = ((bool)left).CompareTo((bool)right);
                }
                else
                {
                    // Exchange compares text without regard to case.
                    order = string.Compare(Text(left), Text(right), StringComparison.OrdinalIgnoreCase);
                }

                switch (Op)
                {
                    case "eq": return new JValue(order == 0);
                    case "ne": return new JValue(order != 0);
                    case "gt": return new JValue(order > 0);
                    case "ge": return new JValue(order >= 0);
                    case "lt": return new JValue(order < 0);
                    default: return new JValue(order <= 0);
                }
            }

            private static string Text(JToken value)
            {
                return value.Type == JTokenType.Date ? ((DateTime)value).ToString("yyyy-MM-ddTHH:mm:ss.fffffff", CultureInfo.InvariantCulture) : (string)value;
            }
        }

        private class Lambda : Node
        {
            private readonly PathNode _collection;
            private readonly string _kind;
            private readonly string _variable;
            private readonly Node _body;

            public Lambda(string collection, string kind, string variable, Node body)
            {
                _collection = new PathNode(collection);
                _kind = kind;
                _variable = variable;
                _body = body;
            }

            public override JToken Evaluate(JToken item, Dictionary<string, JToken> variables)
            {
                var members = (_collection.Evaluate(item, variables) as JArray)?.ToList() ?? new List<JToken>();

                // Exchange reads an extended property named by id in the lambda as the property
                // itself: one that is not set counts as present with a null value.
                if (_collection.Parts.Last().Equals("singleValueExtendedProperties", StringComparison.OrdinalIgnoreCase))
                {
                    foreach (var id in NamedIds(_body))
                    {
                        if (!members.Any(m => string.Equals((string)Property(m, "id"), id, StringComparison.OrdinalIgnoreCase)))
                        {
                            members.Add(new JObject(new JProperty("id", id), new JProperty("value", null)));
                        }
                    }
                }

                var scope = new Dictionary<string, JToken>(variables);
                Func<JToken, bool> test = member =>
                {
                    scope[_variable] = member;
                    return Truth(_body.Evaluate(item, scope));
                };

                return new JValue(_kind == "any" ? members.Any(test) : members.All(test));
            }

            /// <summary>
            /// The literals compared with "{variable}/id" in the body.
            /// </summary>
            private IEnumerable<string> NamedIds(Node node)
            {
                var comparison = node as Comparison;
                if (comparison != null)
                {
                    var path = comparison.Left as PathNode;
                    var literal = comparison.Right as Literal;
                    if (path != null && literal != null && path.Parts.Length == 2 && path.Parts[0] == _variable &&
                        path.Parts[1].Equals("id", StringComparison.OrdinalIgnoreCase) && literal.Value.Type == JTokenType.String)
                    {
                        yield return (string)literal.Value;
                    }
                }

                var logical = node as Logical;
                if (logical != null)
                {
                    foreach (var id in NamedIds(logical.Left).Concat(NamedIds(logical.Right)))
                    {
                        yield return id;
                    }
                }
            }
        }

        #endregion

        /// <summary>
        /// Reads a property by name, without regard to case; null when absent.
        /// </summary>
        private static JToken Property(JToken token, string name)
        {
            var obj = token as JObject;
            if (obj == null)
            {
                return null;
            }

            return obj.GetValue(name, StringComparison.OrdinalIgnoreCase);
        }
    }
}
