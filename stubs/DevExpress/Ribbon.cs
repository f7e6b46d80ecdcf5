// Stand-in for DevExpress.XtraBars.Ribbon: the ribbon window, the ribbon and its status bar, on
// System.Windows.Forms. The ribbon is a tab control: one tab for each page, on it one group box
// for each group, in each box one button for each item link, with the item's caption, small
// picture and tool tip. A click raises the item's ItemClick.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraBars;

namespace DevExpress.XtraBars.Ribbon
{
    /// <summary>
    /// Only two locations are defined, while DevExpress also has Above and Below. The value is
    /// stored and nothing reads it.
    /// </summary>
    public enum RibbonQuickAccessToolbarLocation { Default, Hidden }

    public enum ShowPageHeadersMode { Default, Show }

    public class RibbonForm : XtraEditors.XtraForm
    {
        public RibbonControl Ribbon { get; set; }
        public RibbonStatusBar StatusBar { get; set; }
    }

    public class RibbonControl : Control, ISupportInitialize
    {
        private const int ButtonHeight = 22;
        private const int ButtonRows = 3;

        private readonly TabControl tabs = new TabControl();
        private readonly ToolTip toolTip = new ToolTip();
        private readonly HashSet<BarItem> watched = new HashSet<BarItem>();
        private RibbonPage selectedPage;
        private bool initializing;
        private bool built;

        public RibbonControl()
        {
            Dock = DockStyle.Top;
            tabs.Dock = DockStyle.Fill;
            tabs.SelectedIndexChanged += (s, e) => { if (tabs.SelectedTab != null) selectedPage = (RibbonPage)tabs.SelectedTab.Tag; };
            Controls.Add(tabs);
        }

        public object ApplicationButtonText { get; set; }
        public RibbonExpandCollapseItem ExpandCollapseItem { get; } = new RibbonExpandCollapseItem();
        public RibbonBarItems Items { get; } = new RibbonBarItems();
        public int MaxItemId { get; set; }
        public RibbonPageCollection Pages { get; } = new RibbonPageCollection();
        public ShowPageHeadersMode ShowPageHeadersMode { get; set; }
        public RibbonStatusBar StatusBar { get; set; }
        public RibbonQuickAccessToolbarLocation ToolbarLocation { get; set; }

        /// <summary>
        /// This property is set-only, while DevExpress lets SelectedPage be read as well.
        /// </summary>
        public RibbonPage SelectedPage
        {
            set
            {
                selectedPage = value;
                foreach (TabPage tab in tabs.TabPages)
                    if (tab.Tag == value) tabs.SelectedTab = tab;
            }
        }

        public void BeginInit()
        {
            initializing = true;
        }

        /// <summary>
        /// Tabs are laid out from Pages here. Pages, groups or links added later appear only when a
        /// watched item's Caption or Visibility changes, while a DevExpress ribbon shows them as
        /// they are added.
        /// </summary>
        public void EndInit()
        {
            initializing = false;
            Build();
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (!built) Build();
        }

        /// <summary>Lays the pages, groups and buttons out again from the collections.</summary>
        private void Build()
        {
            RibbonPage keep = selectedPage;
            built = true;
            Height = ButtonRows * ButtonHeight + 64;
            tabs.SuspendLayout();
            List<TabPage> old = new List<TabPage>();
            foreach (TabPage tab in tabs.TabPages) old.Add(tab);
            tabs.TabPages.Clear();
            foreach (TabPage tab in old) tab.Dispose();
            foreach (RibbonPage page in Pages)
            {
                TabPage tab = new TabPage(page.Text) { Tag = page };
                int x = 2;
                foreach (RibbonPageGroup group in page.Groups)
                {
                    GroupBox box = BuildGroup(group);
                    box.Location = new Point(x, 0);
                    tab.Controls.Add(box);
                    x += box.Width + 2;
                }
                tab.AutoScroll = true;
                tabs.TabPages.Add(tab);
            }
            tabs.ResumeLayout();
            selectedPage = null;
            SelectedPage = keep ?? (Pages.Count > 0 ? Pages[0] : null);
        }

        private GroupBox BuildGroup(RibbonPageGroup group)
        {
            GroupBox box = new GroupBox { Text = group.Text ?? "" };
            int x = 6, y = 16, column = 0;
            foreach (BarItem item in group.ItemLinks)
            {
                Watch(item);
                if (item.Visibility == BarItemVisibility.Never) continue;
                Button button = new Button
                {
                    Text = item.Caption ?? "",
                    Image = item.Glyph ?? item.LargeGlyph,
                    TextImageRelation = TextImageRelation.ImageBeforeText,
                    ImageAlign = ContentAlignment.MiddleLeft,
                    TextAlign = ContentAlignment.MiddleLeft,
                    FlatStyle = FlatStyle.Flat,
                };
                button.FlatAppearance.BorderSize = 0;
                int imageWidth = button.Image == null ? 0 : button.Image.Width + 4;
                button.Size = new Size(TextRenderer.MeasureText(button.Text, button.Font).Width + imageWidth + 8, ButtonHeight);
                button.Location = new Point(x, y);
                // The handler gets the item as sender and an empty ItemClickEventArgs, while the
                // DevExpress args also name the clicked item and link.
                button.Click += (s, e) => item.OnItemClick();
                // The super tip becomes plain tool tip text with its items joined by line breaks,
                // not the formatted tip that DevExpress draws.
                if (item.SuperTip != null) toolTip.SetToolTip(button, item.SuperTip.ToString());
                box.Controls.Add(button);
                column = Math.Max(column, button.Width);
                y += ButtonHeight;
                if (y >= 16 + ButtonRows * ButtonHeight)
                {
                    x += column + 2;
                    y = 16;
                    column = 0;
                }
            }
            int width = x + column + 6;
            if (box.Text.Length > 0) width = Math.Max(width, TextRenderer.MeasureText(box.Text, box.Font).Width + 16);
            box.Size = new Size(width, 16 + ButtonRows * ButtonHeight + 6);
            return box;
        }

        private void Watch(BarItem item)
        {
            if (watched.Add(item))
                item.Changed += (s, e) => { if (built && !initializing) Build(); };
        }
    }

    public class RibbonExpandCollapseItem : BarItem
    {
    }

    public class RibbonBarItems : Collection<BarItem>
    {
        public void AddRange(BarItem[] items)
        {
            foreach (BarItem item in items) Add(item);
        }
    }

    public class RibbonPageCollection : Collection<RibbonPage>
    {
        public void AddRange(RibbonPage[] pages)
        {
            foreach (RibbonPage page in pages) Add(page);
        }
    }

    public class RibbonPage : Component
    {
        public RibbonPageGroupCollection Groups { get; } = new RibbonPageGroupCollection();
        public string Name { get; set; }
        public string Text { get; set; }
    }

    public class RibbonPageGroupCollection : Collection<RibbonPageGroup>
    {
        public void AddRange(RibbonPageGroup[] groups)
        {
            foreach (RibbonPageGroup group in groups) Add(group);
        }
    }

    public class RibbonPageGroup : Component
    {
        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
        public string Name { get; set; }
        public string Text { get; set; }
    }

    public class BarItemLinkCollection : Collection<BarItem>
    {
    }

    /// <summary>A status strip showing the captions of its linked items.</summary>
    public class RibbonStatusBar : StatusStrip
    {
        public RibbonStatusBar()
        {
            ItemLinks = new StatusBarItemLinks(this);
        }

        public StatusBarItemLinks ItemLinks { get; }
        public RibbonControl Ribbon { get; set; }

        public class StatusBarItemLinks : Collection<BarItem>
        {
            private readonly RibbonStatusBar bar;

            internal StatusBarItemLinks(RibbonStatusBar bar)
            {
                this.bar = bar;
            }

            /// <summary>
            /// Only inserting is handled, so a removed link leaves its label on the bar. A link
            /// that is hidden when added stays shown until its Caption or Visibility changes, while
            /// the DevExpress status bar follows both at once.
            /// </summary>
            protected override void InsertItem(int index, BarItem item)
            {
                base.InsertItem(index, item);
                ToolStripStatusLabel label = new ToolStripStatusLabel(item.Caption);
                item.Changed += (s, e) =>
                {
                    label.Text = item.Caption;
                    label.Visible = item.Visibility != BarItemVisibility.Never;
                };
                bar.Items.Insert(index, label);
            }
        }
    }
}
