// Stand-in for the SharePoint team site's listdata service: the part of the OData v2 $filter
// language that the app's data service client sends for its by-key queries, e.g.
// cast(true and ((cast(Id,'Edm.Int32')) eq 3),'Edm.Boolean'): true/false/null, integers, column
// names, parentheses, and, eq, and cast to Edm.Int32 or Edm.Boolean.
using System;
using System.Globalization;

namespace SharePointSite
{
    /// <summary>Thrown for a query the service does not understand (answered with 400).</summary>
    internal sealed class QueryException : Exception
    {
        public QueryException(string message) : base(message) { }
    }

    internal abstract class QueryExpression
    {
        public abstract object Evaluate(ListItem item, ListSchema schema);

        /// <summary>Parses a $filter value.</summary>
        public static QueryExpression ParseFilter(string text)
        {
            var parser = new Parser(text);
            var result = parser.ParseExpression();
            parser.ExpectEnd();
            return result;
        }

        public static bool IsTrue(object value)
        {
            return value is bool && (bool)value;
        }

        sealed class Constant : QueryExpression
        {
            readonly object value;
            public Constant(object value) { this.value = value; }
            public override object Evaluate(ListItem item, ListSchema schema) { return value; }
        }

        sealed class Property : QueryExpression
        {
            readonly string name;
            public Property(string name) { this.name = name; }
            public override object Evaluate(ListItem item, ListSchema schema)
            {
                var column = schema.Find(name);
                // An unknown column name fails only when an item is evaluated, so on an empty list
                // the filter passes and the feed comes back empty. The real service rejects an
                // unknown property while it parses the query.
                if (column == null) throw new QueryException("No property '" + name + "' on " + schema.TypeName + ".");
                return column.ToValue(item.Get(column.Name));
            }
        }

        sealed class And : QueryExpression
        {
            readonly QueryExpression left, right;
            public And(QueryExpression left, QueryExpression right) { this.left = left; this.right = right; }
            public override object Evaluate(ListItem item, ListSchema schema)
            {
                return IsTrue(left.Evaluate(item, schema)) && IsTrue(right.Evaluate(item, schema));
            }
        }

        sealed class Equal : QueryExpression
        {
            readonly QueryExpression left, right;
            public Equal(QueryExpression left, QueryExpression right) { this.left = left; this.right = right; }
            public override object Evaluate(ListItem item, ListSchema schema)
            {
                var a = left.Evaluate(item, schema);
                var b = right.Evaluate(item, schema);
                if (a == null || b == null) return a == null && b == null;
                if (a.GetType() != b.GetType()) throw new QueryException("Operands of different types cannot be compared.");
                return a.Equals(b);
            }
        }

        /// <summary>cast(value,'Edm.Int32') and cast(condition,'Edm.Boolean'), as the client wraps nullable values.</summary>
        sealed class Cast : QueryExpression
        {
            readonly QueryExpression operand;
            readonly string type;
            public Cast(QueryExpression operand, string type) { this.operand = operand; this.type = type; }
            public override object Evaluate(ListItem item, ListSchema schema)
            {
                var value = operand.Evaluate(item, schema);
                if (value == null || (type == "Edm.Boolean" && value is bool) || (type == "Edm.Int32" && value is int)) return value;
                throw new QueryException("Cannot cast to '" + type + "'.");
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

            bool TrySymbol(char symbol)
            {
                SkipSpace();
                if (pos >= text.Length || text[pos] != symbol) return false;
                pos++;
                return true;
            }

            void Expect(char symbol)
            {
                if (!TrySymbol(symbol)) throw new QueryException("'" + symbol + "' expected in '" + text + "'.");
            }

            string PeekWord()
            {
                SkipSpace();
                int end = pos;
                while (end < text.Length && (char.IsLetterOrDigit(text[end]) || text[end] == '_')) end++;
                return text.Substring(pos, end - pos);
            }

            bool TryWord(string word)
            {
                if (PeekWord() != word) return false;
                pos += word.Length;
                return true;
            }

            public QueryExpression ParseExpression()
            {
                var left = ParseComparison();
                while (TryWord("and")) left = new And(left, ParseComparison());
                return left;
            }

            QueryExpression ParseComparison()
            {
                var left = ParsePrimary();
                return TryWord("eq") ? new Equal(left, ParsePrimary()) : left;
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
                    Expect(')');
                    return inner;
                }
                if (char.IsDigit(c) || c == '-') return new Constant(ReadInteger());

                string word = PeekWord();
                if (word.Length == 0) throw new QueryException("Syntax error at position " + pos + " in '" + text + "'.");
                pos += word.Length;
                switch (word)
                {
                    case "null": return new Constant(null);
                    case "true": return new Constant(true);
                    case "false": return new Constant(false);
                }
                if (word == "cast" && TrySymbol('('))
                {
                    var operand = ParseExpression();
                    Expect(',');
                    string type = ReadTypeName();
                    Expect(')');
                    return new Cast(operand, type);
                }
                return new Property(word);
            }

            /// <summary>The quoted type name of a cast ('Edm.Int32').</summary>
            string ReadTypeName()
            {
                SkipSpace();
                int end = pos < text.Length && text[pos] == '\'' ? text.IndexOf('\'', pos + 1) : -1;
                if (end < 0) throw new QueryException("A quoted type name expected in '" + text + "'.");
                string name = text.Substring(pos + 1, end - pos - 1);
                pos = end + 1;
                return name;
            }

            int ReadInteger()
            {
                int start = pos;
                if (text[pos] == '-') pos++;
                while (pos < text.Length && char.IsDigit(text[pos])) pos++;
                string number = text.Substring(start, pos - start);
                int value;
                if (int.TryParse(number, NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture, out value)) return value;
                throw new QueryException("Bad number '" + number + "'.");
            }
        }
    }
}
