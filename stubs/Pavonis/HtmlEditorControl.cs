// Stand-in for Pavonis.Html.Editor: the HTML editor, on a multi-line System.Windows.Forms.TextBox
// that shows and edits the HTML source. BodyHtml reads back what was set or typed; InnerText is
// the body without its tags. The tool bar and navigation settings are kept as plain values.
using System.Text.RegularExpressions;
using System.Web;
using System.Windows.Forms;

namespace Pavonis.Html.Editor
{
    public enum DisplayScrollBarOption { Auto, ShowBoth }

    public enum NavigateActionOption { Default, BlankWindow }

    public class HtmlEditorControl : TextBox
    {
        public HtmlEditorControl()
        {
            Multiline = true;
            AcceptsReturn = true;
            AcceptsTab = true;
            base.ScrollBars = System.Windows.Forms.ScrollBars.Both;
        }

        public NavigateActionOption NavigateAction { get; set; }
        public DockStyle ToolbarDock { get; set; }

        public string BodyHtml
        {
            get { return Text; }
            set { Text = value; }
        }

        /// <summary>The body as plain text; setting it (Nothing leaves the body as it is) replaces the body with that text.</summary>
        public object InnerText
        {
            get { return HttpUtility.HtmlDecode(Regex.Replace(Text, "<[^>]*>", "")); }
            set { if (value != null) Text = HttpUtility.HtmlEncode(value.ToString()); }
        }

        public new DisplayScrollBarOption ScrollBars
        {
            get { return base.ScrollBars == System.Windows.Forms.ScrollBars.Both ? DisplayScrollBarOption.ShowBoth : DisplayScrollBarOption.Auto; }
            set { base.ScrollBars = value == DisplayScrollBarOption.ShowBoth ? System.Windows.Forms.ScrollBars.Both : System.Windows.Forms.ScrollBars.Vertical; }
        }
    }
}
