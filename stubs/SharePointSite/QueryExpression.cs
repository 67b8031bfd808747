// Stand-in for the SharePoint team site's listdata service: the small part of the OData v2
// $filter and $orderby language that the app's data service client sends (property paths,
// literals, eq/ne/gt/ge/lt/le, and/or/not, parentheses and a few string and date functions).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Xml;

namespace SharePointSite
{
    /// <summary>Thrown for a query the service does not understand (answered with 400).</summary>
    internal sealed class QueryException : Exception
    {
        public QueryException(string message) : base(message) { }
    }

    /// <summary>Reads a property path (Title, CreatedBy/Name) of an item.</summary>
    internal delegate object PropertyReader(ListItem item, string[] path);

    internal abstract class QueryExpression
    {
        public abstract object Evaluate(ListItem item, PropertyReader read);

        /// <summary>Parses a $filter value.</summary>
        public static QueryExpression ParseFilter(string text)
        {
            var parser = new Parser(text);
            var result = parser.ParseExpression();
            parser.ExpectEnd();
            return result;
        }

        /// <summary>Parses a $orderby value into (expression, descending) pairs.</summary>
        public static List<KeyValuePair<QueryExpression, bool>> ParseOrderBy(string text)
        {
            var parser = new Parser(text);
            var result = new List<KeyValuePair<QueryExpression, bool>>();
            while (true)
            {
                var expression = parser.ParseExpression();
                bool descending = false;
                if (parser.TryWord("desc")) descending = true;
                else parser.TryWord("asc");
                result.Add(new KeyValuePair<QueryExpression, bool>(expression, descending));
                if (!parser.TrySymbol(",")) break;
            }
            parser.ExpectEnd();
            return result;
        }

        public static bool IsTrue(object value)
        {
            return value is bool && (bool)value;
        }

        /// <summary>Orders two values; null sorts first. Throws for values of different kinds.</summary>
        public static int Compare(object left, object right)
        {
            if (left == null || right == null) return left == null ? (right == null ? 0 : -1) : 1;
            if (left is decimal && right is decimal) return ((decimal)left).CompareTo((decimal)right);
            if (left is string && right is string) return string.CompareOrdinal((string)left, (string)right);
            if (left is DateTime && right is DateTime) return ((DateTime)left).CompareTo((DateTime)right);
            if (left is bool && right is bool) return ((bool)left).CompareTo((bool)right);
            if (left is Guid && right is Guid) return ((Guid)left).CompareTo((Guid)right);
            throw new QueryException("Operands of different types cannot be compared.");
        }

        sealed class Constant : QueryExpression
        {
            readonly object value;
            public Constant(object value) { this.value = value; }
            public override object Evaluate(ListItem item, PropertyReader read) { return value; }
        }

        sealed class Property : QueryExpression
        {
            readonly string[] path;
            public Property(string[] path) { this.path = path; }
            public override object Evaluate(ListItem item, PropertyReader read) { return read(item, path); }
        }

        sealed class Unary : QueryExpression
        {
            readonly QueryExpression operand;
            public Unary(QueryExpression operand) { this.operand = operand; }
            public override object Evaluate(ListItem item, PropertyReader read)
            {
                var value = operand.Evaluate(item, read);
                return value == null ? (object)null : !IsTrue(value);
            }
        }

        sealed class Binary : QueryExpression
        {
            readonly string op;
            readonly QueryExpression left, right;
            public Binary(string op, QueryExpression left, QueryExpression right) { this.op = op; this.left = left; this.right = right; }

            public override object Evaluate(ListItem item, PropertyReader read)
            {
                if (op == "and") return IsTrue(left.Evaluate(item, read)) && IsTrue(right.Evaluate(item, read));
                if (op == "or") return IsTrue(left.Evaluate(item, read)) || IsTrue(right.Evaluate(item, read));
                var a = left.Evaluate(item, read);
                var b = right.Evaluate(item, read);
                if (op == "eq") return a == null || b == null ? a == null && b == null : Compare(a, b) == 0;
                if (op == "ne") return a == null || b == null ? !(a == null && b == null) : Compare(a, b) != 0;
                if (a == null || b == null) return false;
                int c = Compare(a, b);
                switch (op)
                {
                    case "gt": return c > 0;
                    case "ge": return c >= 0;
                    case "lt": return c < 0;
                    default: return c <= 0;
                }
            }
        }

        sealed class Call : QueryExpression
        {
            readonly string name;
            readonly QueryExpression[] args;
            public Call(string name, QueryExpression[] args) { this.name = name; this.args = args; }

            public override object Evaluate(ListItem item, PropertyReader read)
            {
                var values = args.Select(a => a.Evaluate(item, read)).ToArray();
                if (values.Any(v => v == null)) return null;
                switch (name)
                {
                    case "substringof": return Text(values[1]).IndexOf(Text(values[0]), StringComparison.Ordinal) >= 0;
                    case "startswith": return Text(values[0]).StartsWith(Text(values[1]), StringComparison.Ordinal);
                    case "endswith": return Text(values[0]).EndsWith(Text(values[1]), StringComparison.Ordinal);
                    case "tolower": return Text(values[0]).ToLowerInvariant();
                    case "toupper": return Text(values[0]).ToUpperInvariant();
                    case "trim": return Text(values[0]).Trim();
                    case "length": return (decimal)Text(values[0]).Length;
                    case "year": return (decimal)Date(values[0]).Year;
                    case "month": return (decimal)Date(values[0]).Month;
                    case "day": return (decimal)Date(values[0]).Day;
                    case "cast": return Cast(values[0], Text(values[1]));
                    default: throw new QueryException("Unknown function '" + name + "'.");
                }
            }

            static string Text(object value)
            {
                var s = value as string;
                if (s == null) throw new QueryException("A string argument was expected.");
                return s;
            }

            // cast(expr,'Edm.Boolean') is how the client wraps comparisons of nullable values.
            static object Cast(object value, string type)
            {
                switch (type)
                {
                    case "Edm.Boolean":
                        if (value is bool) return value;
                        break;
                    case "Edm.String":
                        return Convert.ToString(value, CultureInfo.InvariantCulture);
                    case "Edm.DateTime":
                        if (value is DateTime) return value;
                        break;
                    case "Edm.Byte": case "Edm.SByte": case "Edm.Int16": case "Edm.Int32": case "Edm.Int64":
                    case "Edm.Decimal": case "Edm.Double": case "Edm.Single":
                        if (value is decimal) return value;
                        break;
                }
                throw new QueryException("Cannot cast to '" + type + "'.");
            }

            static DateTime Date(object value)
            {
                if (!(value is DateTime)) throw new QueryException("A date argument was expected.");
                return (DateTime)value;
            }

            public static int Arity(string name)
            {
                switch (name)
                {
                    case "substringof": case "startswith": case "endswith": case "cast": return 2;
                    case "tolower": case "toupper": case "trim": case "length":
                    case "year": case "month": case "day": return 1;
                    default: return -1;
                }
            }
        }

        /// <summary>Recursive-descent parser over the query text.</summary>
        sealed class Parser
        {
            readonly string text;
            int pos;

            public Parser(string text) { this.text = text ?? string.Empty; }

            void SkipSpace() { while (pos < text.Length && char.IsWhiteSpace(text[pos])) pos++; }

            public void ExpectEnd()
            {
                SkipSpace();
                if (pos < text.Length) throw new QueryException("Syntax error at position " + pos + " in '" + text + "'.");
            }

            public bool TrySymbol(string symbol)
            {
                SkipSpace();
                if (string.CompareOrdinal(text, pos, symbol, 0, symbol.Length) != 0) return false;
                pos += symbol.Length;
                return true;
            }

            string PeekWord()
            {
                SkipSpace();
                int end = pos;
                while (end < text.Length && (char.IsLetterOrDigit(text[end]) || text[end] == '_')) end++;
                return text.Substring(pos, end - pos);
            }

            public bool TryWord(string word)
            {
                if (PeekWord() != word) return false;
                pos += word.Length;
                return true;
            }

            public QueryExpression ParseExpression()
            {
                var left = ParseAnd();
                while (TryWord("or")) left = new Binary("or", left, ParseAnd());
                return left;
            }

            QueryExpression ParseAnd()
            {
                var left = ParseComparison();
                while (TryWord("and")) left = new Binary("and", left, ParseComparison());
                return left;
            }

            QueryExpression ParseComparison()
            {
                if (TryWord("not")) return new Unary(ParseComparison());
                var left = ParsePrimary();
                foreach (var op in new[] { "eq", "ne", "gt", "ge", "lt", "le" })
                    if (TryWord(op)) return new Binary(op, left, ParsePrimary());
                return left;
            }

            QueryExpression ParsePrimary()
            {
                SkipSpace();
                if (pos >= text.Length) throw new QueryException("Unexpected end of '" + text + "'.");
                char c = text[pos];
                if (c == '(')
                {
                    pos++;
                    var inner = ParseExpression();
                    if (!TrySymbol(")")) throw new QueryException("')' expected in '" + text + "'.");
                    return inner;
                }
                if (c == '\'') return new Constant(ReadQuoted());
                if (char.IsDigit(c) || c == '-') return new Constant(ReadNumber());

                string word = PeekWord();
                if (word.Length == 0) throw new QueryException("Syntax error at position " + pos + " in '" + text + "'.");
                pos += word.Length;
                if (pos < text.Length && text[pos] == '\'')
                {
                    string literal = ReadQuoted();
                    switch (word)
                    {
                        case "datetime": return new Constant(Column.ParseDateTime(literal));
                        case "datetimeoffset": return new Constant(XmlConvert.ToDateTimeOffset(literal).DateTime);
                        case "guid": return new Constant(new Guid(literal));
                        default: throw new QueryException("Unknown literal type '" + word + "'.");
                    }
                }
                switch (word)
                {
                    case "null": return new Constant(null);
                    case "true": return new Constant(true);
                    case "false": return new Constant(false);
                }
                if (TrySymbol("("))
                {
                    int arity = Call.Arity(word);
                    if (arity < 0) throw new QueryException("Unknown function '" + word + "'.");
                    var args = new List<QueryExpression>();
                    if (!TrySymbol(")"))
                    {
                        do args.Add(ParseExpression()); while (TrySymbol(","));
                        if (!TrySymbol(")")) throw new QueryException("')' expected in '" + text + "'.");
                    }
                    if (args.Count != arity) throw new QueryException("Function '" + word + "' takes " + arity + " arguments.");
                    return new Call(word, args.ToArray());
                }
                var path = new List<string> { word };
                while (pos < text.Length && text[pos] == '/')
                {
                    pos++;
                    string next = PeekWord();
                    if (next.Length == 0) throw new QueryException("Property name expected in '" + text + "'.");
                    pos += next.Length;
                    path.Add(next);
                }
                return new Property(path.ToArray());
            }

            string ReadQuoted()
            {
                var sb = new StringBuilder();
                pos++; // opening quote
                while (true)
                {
                    if (pos >= text.Length) throw new QueryException("Unterminated string in '" + text + "'.");
                    char c = text[pos++];
                    if (c == '\'')
                    {
                        if (pos < text.Length && text[pos] == '\'') { sb.Append('\''); pos++; continue; }
                        return sb.ToString();
                    }
                    sb.Append(c);
                }
            }

            object ReadNumber()
            {
                int start = pos;
                if (text[pos] == '-') pos++;
                while (pos < text.Length && (char.IsDigit(text[pos]) || text[pos] == '.' || text[pos] == 'E' || text[pos] == 'e'
                       || ((text[pos] == '+' || text[pos] == '-') && (text[pos - 1] == 'E' || text[pos - 1] == 'e')))) pos++;
                string number = text.Substring(start, pos - start);
                if (pos < text.Length && "LlMmDdFf".IndexOf(text[pos]) >= 0) pos++;
                decimal value;
                if (decimal.TryParse(number, NumberStyles.Float, CultureInfo.InvariantCulture, out value)) return value;
                throw new QueryException("Bad number '" + number + "'.");
            }
        }
    }
}
