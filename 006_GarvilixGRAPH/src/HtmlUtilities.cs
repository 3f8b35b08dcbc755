using System.Net;
using System.Text;
using HtmlAgilityPack;

namespace Garvilix.Common.Extensions
{
    /// <summary>
    /// Turns HTML bodies into plain text.
    /// </summary>
    public static class HtmlUtilities
    {
        /// <summary>
        /// Returns the text of the HTML with entities decoded; block elements and br start a new
        /// line, script and style are dropped. Null gives null.
        /// </summary>
        public static string ConvertToPlainText(string html)
        {
            if (html == null)
            {
                return null;
            }

            var document = new HtmlDocument();
            document.LoadHtml(html);

            var text = new StringBuilder();
            ConvertTo(document.DocumentNode, text);
            return text.ToString().Trim();
        }

        private static void ConvertTo(HtmlNode node, StringBuilder text)
        {
            switch (node.NodeType)
            {
                case HtmlNodeType.Comment:
                    return;

                case HtmlNodeType.Text:
                    if (node.ParentNode.Name == "script" || node.ParentNode.Name == "style")
                    {
                        return;
                    }

                    var content = WebUtility.HtmlDecode(((HtmlTextNode)node).Text);
                    // Line breaks in the source are layout only; the elements give the breaks.
                    text.Append(content.Replace("\r", "").Replace("\n", " "));
                    return;
            }

            switch (node.Name)
            {
                case "br":
                    text.AppendLine();
                    return;
                case "p":
                case "div":
                case "tr":
                case "li":
                case "h1":
                case "h2":
                case "h3":
                case "h4":
                case "h5":
                case "h6":
                    if (text.Length > 0 && text[text.Length - 1] != '\n')
                    {
                        text.AppendLine();
                    }
                    break;
            }

            foreach (var child in node.ChildNodes)
            {
                ConvertTo(child, text);
            }
        }
    }
}
