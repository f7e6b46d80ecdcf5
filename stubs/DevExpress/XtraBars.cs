// Stand-in for DevExpress.XtraBars: the bar items that the ribbon and its status bar show. An
// item keeps its caption, pictures and tool tip; the ribbon turns each link into a button that
// raises the item's ItemClick.
using System;
using System.ComponentModel;
using System.Drawing;

namespace DevExpress.XtraBars
{
    public enum BarItemVisibility { Always, Never }

    public enum BarDockStyle { None, Top }

    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public class ItemClickEventArgs : EventArgs
    {
    }

    public class BarItem : Component
    {
        private string caption = "";
        private BarItemVisibility visibility;

        public int Id { get; set; }
        public string Name { get; set; }
        public Image Glyph { get; set; }
        public Image LargeGlyph { get; set; }
        public Utils.SuperToolTip SuperTip { get; set; }

        public string Caption
        {
            get { return caption; }
            set { caption = value; Changed?.Invoke(this, EventArgs.Empty); }
        }

        public BarItemVisibility Visibility
        {
            get { return visibility; }
            set { visibility = value; Changed?.Invoke(this, EventArgs.Empty); }
        }

        public event ItemClickEventHandler ItemClick;

        /// <summary>Raised when the caption or visibility changes, so that shown links follow.</summary>
        internal event EventHandler Changed;

        internal void OnItemClick()
        {
            ItemClick?.Invoke(this, new ItemClickEventArgs());
        }
    }

    public class BarButtonItem : BarItem
    {
    }

    public class BarButtonGroup : BarItem
    {
    }

    public class BarStaticItem : BarItem
    {
        public StringAlignment TextAlignment { get; set; }
    }

    /// <summary>A tool bar; the ribbon form shows none of its own, so this keeps its settings only.</summary>
    public class Bar : Component
    {
        public string BarName { get; set; }
        public int DockCol { get; set; }
        public int DockRow { get; set; }
        public BarDockStyle DockStyle { get; set; }
    }
}
