// Stand-in for DevExpress.XtraEditors, DevExpress.LookAndFeel and DevExpress.Utils: the form
// base, the look-and-feel component and the tool tips the program's designers build, on
// System.Windows.Forms.
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    /// <summary>A plain Form.</summary>
    public class XtraForm : Form
    {
    }
}

namespace DevExpress.LookAndFeel
{
    /// <summary>Holds the skin name; the stand-in draws with the system look.</summary>
    public class DefaultLookAndFeel : Component
    {
        public DefaultLookAndFeel(IContainer container)
        {
            container.Add(this);
        }

        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
    }

    public class UserLookAndFeel
    {
        public string SkinName { get; set; }
    }
}

namespace DevExpress.Utils
{
    /// <summary>A tool tip made of a title and lines of text; the ribbon shows it on its buttons.</summary>
    public class SuperToolTip
    {
        public ToolTipItemCollection Items { get; } = new ToolTipItemCollection();

        public override string ToString()
        {
            return string.Join("\n", System.Linq.Enumerable.Select(Items, i => i.Text));
        }
    }

    public class ToolTipItemCollection : Collection<BaseToolTipItem>
    {
    }

    public abstract class BaseToolTipItem
    {
        public string Text { get; set; }
    }

    public class ToolTipTitleItem : BaseToolTipItem
    {
    }

    public class ToolTipItem : BaseToolTipItem
    {
        public int LeftIndent { get; set; }
    }
}
