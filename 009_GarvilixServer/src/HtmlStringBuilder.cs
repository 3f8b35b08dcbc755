using System.Text;

namespace Garvilix.Server
{
    /// <summary>
    /// Builds the HTML body of a groupware item. Append and AppendHtml add markup as given;
    /// AppendLine ends the line with a line break.
    /// </summary>
    public class HtmlStringBuilder
    {
        private const string LINE_BREAK = "<br>";

        private readonly StringBuilder _sb = new StringBuilder();

        public int Length => _sb.Length;

        public HtmlStringBuilder Append(string text)
        {
            _sb.Append(text);
            return this;
        }

        public HtmlStringBuilder AppendLine(string text)
        {
            _sb.Append(text).Append(LINE_BREAK).AppendLine();
            return this;
        }

        public HtmlStringBuilder AppendHtml(string html)
        {
            _sb.Append(html);
            return this;
        }

        public override string ToString()
        {
            return _sb.ToString();
        }
    }
}
