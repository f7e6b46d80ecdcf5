// Stand-in for Pavonis.Html.Editor: the HTML editor, on a multi-line System.Windows.Forms.TextBox
// that shows and edits the HTML source. BodyHtml reads back what was set or typed; setting
// InnerText replaces the body with that text. The tool bar and navigation settings are kept as
// plain values.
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

        /// <summary>Replaces the body with this text; Nothing leaves the body as it is.</summary>
        public object InnerText
        {
            set { if (value != null) Text = HttpUtility.HtmlEncode(value.ToString()); }
        }

        public new DisplayScrollBarOption ScrollBars
        {
            set { base.ScrollBars = value == DisplayScrollBarOption.ShowBoth ? System.Windows.Forms.ScrollBars.Both : System.Windows.Forms.ScrollBars.Vertical; }
        }
    }
}
