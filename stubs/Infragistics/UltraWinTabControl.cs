// Stand-in for Infragistics.Win.UltraWinTabControl and UltraWinTabs: the tab control, on a
// System.Windows.Forms.TabControl. Each UltraTab shows its page control as a tab with the tab's
// text, in the order of Tabs; a tab that is not Visible is taken off. The shared controls page
// is kept aside (the program puts no controls on it). Styles are kept as plain values.
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabs
{
    public enum TabLayoutStyle { SingleRowAutoSize, FixedWithUpDownButtons, MultiRowAutoSize, SingleRowFixedWithOverflow, SingleRowFixedWithSizingBox }

    public enum TabOrientation { Default, TopLeft }
}

namespace Infragistics.Win.UltraWinTabControl
{
    public enum UltraTabControlStyle { Default, ExplorerBarMaximizeButton, Office2007Ribbon, Office2010Ribbon, PropertyPage2003, VisualStudio2005, WindowsVistaCalendar }

    public enum ViewStyle { Default, Standard }

    public class UltraTabControl : TabControl, ISupportInitialize
    {
        public UltraTabControl()
        {
            Tabs = new UltraTabsCollection(this);
        }

        /// <summary>
        /// These settings are only stored here. The WinForms TabControl underneath never reads
        /// them, so it lays out its own tab rows. The Infragistics control arranges its tab rows,
        /// tabs per row, images and orientation by these settings.
        /// </summary>
        public Size ImageSize { get; set; }
        public int MaxVisibleTabRows { get; set; }
        public UltraTabSharedControlsPage SharedControlsPage { get; set; }
        public UltraTabControlStyle Style { get; set; }
        public UltraWinTabs.TabLayoutStyle TabLayoutStyle { get; set; }
        public UltraWinTabs.TabOrientation TabOrientation { get; set; }
        public UltraTabsCollection Tabs { get; }
        public int TabsPerRow { get; set; }
        public ViewStyle ViewStyle { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        protected override Control.ControlCollection CreateControlsInstance()
        {
            return new UltraTabControlControls(this);
        }

        /// <summary>Puts the pages of the visible tabs in the order of Tabs, each titled with its tab's text.</summary>
        internal void ArrangeTabs()
        {
            int index = 0;
            foreach (UltraTab tab in Tabs)
            {
                if (tab.TabPage == null) continue;
                tab.TabPage.Text = tab.Text;
                bool shown = TabPages.Contains(tab.TabPage);
                if (!tab.Visible)
                {
                    if (shown) TabPages.Remove(tab.TabPage);
                    continue;
                }
                if (shown && TabPages.IndexOf(tab.TabPage) != index) TabPages.Remove(tab.TabPage);
                if (!TabPages.Contains(tab.TabPage)) TabPages.Insert(index, tab.TabPage);
                index++;
            }
        }

        private class UltraTabControlControls : TabControl.ControlCollection
        {
            public UltraTabControlControls(UltraTabControl owner) : base(owner)
            {
            }

            public override void Add(Control value)
            {
                if (value is UltraTabSharedControlsPage) return;
                base.Add(value);
            }
        }
    }

    public class UltraTabsCollection : Collection<UltraTab>
    {
        private readonly UltraTabControl owner;

        internal UltraTabsCollection(UltraTabControl owner)
        {
            this.owner = owner;
        }

        public void AddRange(UltraTab[] tabs)
        {
            foreach (UltraTab tab in tabs) Add(tab);
        }

        protected override void InsertItem(int index, UltraTab item)
        {
            base.InsertItem(index, item);
            item.Owner = owner;
            owner.ArrangeTabs();
        }
    }

    public class UltraTab
    {
        private string text = "";
        private bool visible = true;

        internal UltraTabControl Owner;

        public Appearance ActiveAppearance { get; set; } = new Appearance();
        public Appearance Appearance { get; set; } = new Appearance();
        public UltraTabPageControl TabPage { get; set; }

        public string Text
        {
            get { return text; }
            set { text = value; Owner?.ArrangeTabs(); }
        }

        public bool Visible
        {
            get { return visible; }
            set { visible = value; Owner?.ArrangeTabs(); }
        }
    }

    public class UltraTabPageControl : TabPage
    {
    }

    public class UltraTabSharedControlsPage : Panel
    {
    }
}
