// Stand-in for Infragistics.Win.UltraWinGrid: the grid, on a System.Windows.Forms.DataGridView,
// and the combo, on a ComboBox; both bind their DataSource and show its rows. Binding raises
// InitializeLayout; the band's columns hide, caption, size and lock the grid's columns, and a
// column with a ValueList (a combo) shows the combo's display text and is picked from a drop-down.
// Rows and cells read and write the bound rows; cell changes, clicks and row deletes raise the
// grid's events, and an add-row prompt adds a row where AllowAddNew asks for one. The exporter
// writes a grid as tab-separated text. The remaining layout and override settings style only and
// are plain values.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
    public enum Activation { AllowEdit, NoEdit }

    public enum AllowAddNew { Default, FixedAddRowOnTop, No, TemplateOnBottom }

    public enum AutoFitStyle { None, ResizeAllColumns }

    public enum CellClickAction { Default, EditAndSelectText, RowSelect }

    public enum ColumnAutoSizeMode { Default, AllRowsInBand }

    public enum ColumnStyle { Default, Currency, DropDownList, MaskedInput }

    public enum HeaderClickAction { Default, SortMulti }

    public enum ScrollBounds { ScrollToLastItem, ScrollToFill }

    public enum ScrollStyle { Default, Immediate }

    public enum SelectType { Default, None, Single }

    public enum TabNavigation { NextCell, NextControl }

    public enum UltraComboStyle { DropDown, DropDownList }

    public enum ViewStyle { MultiBand, SingleBand }

    public enum ViewStyleBand { Vertical, Horizontal, OutlookGroupBy }

    public delegate void InitializeLayoutEventHandler(object sender, InitializeLayoutEventArgs e);

    public delegate void RowSelectedEventHandler(object sender, RowSelectedEventArgs e);

    public delegate void CellEventHandler(object sender, CellEventArgs e);

    public delegate void ClickCellEventHandler(object sender, ClickCellEventArgs e);

    public delegate void BeforeRowsDeletedEventHandler(object sender, BeforeRowsDeletedEventArgs e);

    public class InitializeLayoutEventArgs : EventArgs
    {
        public InitializeLayoutEventArgs(UltraGridLayout layout)
        {
            Layout = layout;
        }

        public UltraGridLayout Layout { get; }
    }

    public class RowSelectedEventArgs : EventArgs
    {
        public RowSelectedEventArgs(UltraGridRow row)
        {
            Row = row;
        }

        public UltraGridRow Row { get; }
    }

    public class CellEventArgs : EventArgs
    {
        public CellEventArgs(UltraGridCell cell)
        {
            Cell = cell;
        }

        public UltraGridCell Cell { get; }
    }

    public class ClickCellEventArgs : EventArgs
    {
        public ClickCellEventArgs(UltraGridCell cell)
        {
            Cell = cell;
        }

        public UltraGridCell Cell { get; }
    }

    public class BeforeRowsDeletedEventArgs : CancelEventArgs
    {
        public BeforeRowsDeletedEventArgs(UltraGridRow[] rows, bool displayPromptMsg)
        {
            Rows = rows;
            DisplayPromptMsg = displayPromptMsg;
        }

        public UltraGridRow[] Rows { get; }
        public bool DisplayPromptMsg { get; set; }
    }

    /// <summary>A DataGridView; an add-row prompt below the rows adds a row when AllowAddNew asks for one.</summary>
    public class UltraGrid : DataGridView
    {
        private readonly ComboBox valueListEditor = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Visible = false };
        private int editedRow, editedColumn;
        private DataRow addRow;
        private readonly Button addRowPrompt = new Button { Text = "Click here to add a new row", TextAlign = ContentAlignment.MiddleLeft, Visible = false };

        public UltraGrid()
        {
            AllowUserToAddRows = false;
            Controls.Add(valueListEditor);
            valueListEditor.SelectionChangeCommitted += (s, e) => CommitValueList();
            valueListEditor.Leave += (s, e) => valueListEditor.Visible = false;
            Controls.Add(addRowPrompt);
            addRowPrompt.Click += (s, e) => AddRow();
        }

        public UltraGridLayout DisplayLayout { get; } = new UltraGridLayout();

        /// <summary>The add-row prompt lies along the bottom of the grid, above its scroll bar.</summary>
        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            int bottom = ClientSize.Height - (HorizontalScrollBar.Visible ? HorizontalScrollBar.Height : 0);
            addRowPrompt.SetBounds(0, bottom - 24, ClientSize.Width - (VerticalScrollBar.Visible ? VerticalScrollBar.Width : 0), 24);
        }

        /// <summary>
        /// Raises InitializeLayout whenever the grid has made its columns anew for its DataSource
        /// (on binding, and again when the handle is made), then applies the override's add-row,
        /// delete, update and row-select settings and the fitting of the columns.
        /// </summary>
        protected override void OnDataBindingComplete(DataGridViewBindingCompleteEventArgs e)
        {
            if (Columns.Count > 0 && !(Columns[0].Tag is UltraGridColumn))
            {
                valueListEditor.Visible = false;
                DisplayLayout.Bands.Reset(new UltraGridBand(this));
                InitializeLayout?.Invoke(this, new InitializeLayoutEventArgs(DisplayLayout));
                UltraGridOverride o = DisplayLayout.Override;
                AllowUserToDeleteRows = o.AllowDelete != DefaultableBoolean.False;
                ReadOnly = o.AllowUpdate == DefaultableBoolean.False || o.CellClickAction == CellClickAction.RowSelect;
                addRowPrompt.Visible = !ReadOnly && (o.AllowAddNew == AllowAddNew.TemplateOnBottom || o.AllowAddNew == AllowAddNew.FixedAddRowOnTop);
                if (o.CellClickAction == CellClickAction.RowSelect) SelectionMode = DataGridViewSelectionMode.FullRowSelect;
                MultiSelect = o.SelectTypeRow != SelectType.Single;
                if (DisplayLayout.AutoFitStyle == AutoFitStyle.ResizeAllColumns) AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill;
            }
            base.OnDataBindingComplete(e);
        }

        public new RowsCollection Rows
        {
            get { return new RowsCollection(this); }
        }

        public Selected Selected
        {
            get { return new Selected(this); }
        }

        internal DataGridViewRowCollection GridRows
        {
            get { return base.Rows; }
        }

        public event InitializeLayoutEventHandler InitializeLayout;
        public event CellEventHandler AfterCellUpdate;
        public event ClickCellEventHandler ClickCell;
        public event BeforeRowsDeletedEventHandler BeforeRowsDeleted;
        public event EventHandler AfterRowsDeleted;

        internal UltraGridColumn Column(int index)
        {
            return UltraGridColumn.Of(Columns[index]);
        }

        /// <summary>
        /// The add-row: a blank row added to the bound table, its first shown cell clicked. (The
        /// DataGridView's own new-row is not used: under Mono it adds stray rows to a bound table.)
        /// </summary>
        private void AddRow()
        {
            DataTable table = base.DataSource as DataTable ?? (base.DataSource as DataView)?.Table;
            DataGridViewColumn column = Columns.Cast<DataGridViewColumn>().Where(c => c.Visible).OrderBy(c => c.DisplayIndex).FirstOrDefault();
            if (table == null || column == null) return;
            addRow = table.NewRow();
            table.Rows.Add(addRow);
            DataGridViewRow row = base.Rows.Cast<DataGridViewRow>().FirstOrDefault(r => (r.DataBoundItem as DataRowView)?.Row == addRow);
            if (row == null) return;
            CurrentCell = row.Cells[column.Index];
            OnCellClick(new DataGridViewCellEventArgs(column.Index, row.Index));
        }

        protected override void OnCellValueChanged(DataGridViewCellEventArgs e)
        {
            if (e.RowIndex >= 0 && (base.Rows[e.RowIndex].DataBoundItem as DataRowView)?.Row == addRow) addRow = null;
            base.OnCellValueChanged(e);
            if (e.RowIndex >= 0 && e.ColumnIndex >= 0)
                AfterCellUpdate?.Invoke(this, new CellEventArgs(new UltraGridRow(this, base.Rows[e.RowIndex]).Cells[e.ColumnIndex]));
        }

        protected override void OnCellClick(DataGridViewCellEventArgs e)
        {
            base.OnCellClick(e);
            if (e.RowIndex < 0 || e.ColumnIndex < 0 || e.RowIndex >= base.Rows.Count) return;
            DataGridViewRow row = base.Rows[e.RowIndex];
            ClickCell?.Invoke(this, new ClickCellEventArgs(new UltraGridRow(this, row).Cells[e.ColumnIndex]));
            // The handler may have deleted the row.
            if (base.Rows.Contains(row) && !ReadOnly && !Columns[e.ColumnIndex].ReadOnly && Column(e.ColumnIndex).ValueList is UltraCombo)
                ShowValueList(row.Index, e.ColumnIndex);
        }

        protected override void OnCellBeginEdit(DataGridViewCellCancelEventArgs e)
        {
            // A column with a value list is picked from its drop-down only.
            if (Column(e.ColumnIndex).ValueList is UltraCombo)
            {
                e.Cancel = true;
                return;
            }
            base.OnCellBeginEdit(e);
        }

        protected override void OnCellFormatting(DataGridViewCellFormattingEventArgs e)
        {
            base.OnCellFormatting(e);
            UltraCombo combo = e.ColumnIndex >= 0 ? Column(e.ColumnIndex).ValueList as UltraCombo : null;
            if (combo != null && e.Value != null && !(e.Value is DBNull))
            {
                e.Value = combo.DisplayText(e.Value);
                e.FormattingApplied = true;
            }
        }

        protected override void OnDataError(bool displayErrorDialogIfNoHandler, DataGridViewDataErrorEventArgs e)
        {
            base.OnDataError(false, e);
        }

        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            if (keyData == Keys.Delete && !IsCurrentCellInEditMode && AllowUserToDeleteRows && Selected.Rows.Count > 0)
            {
                DeleteRows(Selected.Rows.ToArray(), true);
                return true;
            }
            return base.ProcessCmdKey(ref msg, keyData);
        }

        /// <summary>Raises BeforeRowsDeleted, asks when DisplayPromptMsg stays set, deletes the bound rows and raises AfterRowsDeleted.</summary>
        internal bool DeleteRows(UltraGridRow[] rows, bool displayPrompt)
        {
            rows = rows.Where(r => r.GridRow.Index >= 0).ToArray();
            if (rows.Length == 1 && addRow != null && (rows[0].GridRow.DataBoundItem as DataRowView)?.Row == addRow)
            {
                // An add-row nothing was entered in yet is dropped without the delete events.
                valueListEditor.Visible = false;
                addRow.Delete();
                addRow = null;
                return true;
            }
            if (rows.Length == 0) return false;
            BeforeRowsDeletedEventArgs e = new BeforeRowsDeletedEventArgs(rows, displayPrompt);
            BeforeRowsDeleted?.Invoke(this, e);
            if (e.Cancel) return false;
            if (e.DisplayPromptMsg && MessageBox.Show("You have selected " + rows.Length + " row(s) for deletion.\nChoose Yes to delete the row(s) or No to exit.", "Delete Rows", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) != DialogResult.Yes)
                return false;
            foreach (UltraGridRow row in rows)
            {
                DataRowView item = row.GridRow.DataBoundItem as DataRowView;
                if (item != null) item.Delete();
                else base.Rows.Remove(row.GridRow);
            }
            AfterRowsDeleted?.Invoke(this, EventArgs.Empty);
            return true;
        }

        private void ShowValueList(int rowIndex, int columnIndex)
        {
            UltraCombo combo = (UltraCombo)Column(columnIndex).ValueList;
            editedRow = rowIndex;
            editedColumn = columnIndex;
            string current = Convert.ToString(base.Rows[rowIndex].Cells[columnIndex].Value);
            valueListEditor.Items.Clear();
            foreach (UltraCombo.ListItem item in combo.ListItems())
            {
                valueListEditor.Items.Add(item);
                if (Convert.ToString(item.Value) == current) valueListEditor.SelectedItem = item;
            }
            valueListEditor.Bounds = GetCellDisplayRectangle(columnIndex, rowIndex, false);
            valueListEditor.Visible = true;
            valueListEditor.Focus();
            valueListEditor.DroppedDown = true;
        }

        /// <summary>Writes the picked value into the cell.</summary>
        private void CommitValueList()
        {
            UltraCombo.ListItem item = valueListEditor.SelectedItem as UltraCombo.ListItem;
            valueListEditor.Visible = false;
            if (item == null || editedRow >= base.Rows.Count) return;
            new UltraGridRow(this, base.Rows[editedRow]).Cells[editedColumn].Value = item.Value;
        }
    }

    public class RowsCollection : IEnumerable<UltraGridRow>
    {
        private readonly UltraGrid grid;

        internal RowsCollection(UltraGrid grid)
        {
            this.grid = grid;
        }

        public int Count
        {
            get { return grid.GridRows.Count; }
        }

        public UltraGridRow this[int index]
        {
            get { return new UltraGridRow(grid, grid.GridRows[index]); }
        }

        public IEnumerator<UltraGridRow> GetEnumerator()
        {
            return grid.GridRows.Cast<DataGridViewRow>().Select(r => new UltraGridRow(grid, r)).ToList().GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return GetEnumerator();
        }
    }

    public class Selected
    {
        internal Selected(UltraGrid grid)
        {
            Rows = new SelectedRowsCollection(grid.SelectedRows.Cast<DataGridViewRow>().OrderBy(r => r.Index).Select(r => new UltraGridRow(grid, r)));
        }

        public SelectedRowsCollection Rows { get; }
    }

    public class SelectedRowsCollection : List<UltraGridRow>
    {
        internal SelectedRowsCollection(IEnumerable<UltraGridRow> rows) : base(rows)
        {
        }
    }

    /// <summary>A row of the grid, or the row of a combo's list.</summary>
    public class UltraGridRow
    {
        internal readonly UltraGrid Grid;
        internal readonly DataGridViewRow GridRow;
        internal readonly DataRowView ListRow;

        internal UltraGridRow(UltraGrid grid, DataGridViewRow row)
        {
            Grid = grid;
            GridRow = row;
        }

        internal UltraGridRow(DataRowView row)
        {
            ListRow = row;
        }

        public CellsCollection Cells
        {
            get { return new CellsCollection(this); }
        }

        public bool Delete(bool displayPrompt)
        {
            return Grid != null && Grid.DeleteRows(new[] { this }, displayPrompt);
        }
    }

    public class CellsCollection
    {
        private readonly UltraGridRow row;

        internal CellsCollection(UltraGridRow row)
        {
            this.row = row;
        }

        public UltraGridCell this[int index]
        {
            get { return new UltraGridCell(row, index); }
        }
    }

    /// <summary>Value reads and writes the bound row; Text is the value as shown (a value list's display text).</summary>
    public class UltraGridCell
    {
        private readonly int index;

        internal UltraGridCell(UltraGridRow row, int index)
        {
            Row = row;
            this.index = index;
        }

        public UltraGridRow Row { get; }

        public UltraGridColumn Column
        {
            // A row of a combo's list has no grid here, so its cells give a null Column. In the
            // real grid a cell always has its column.
            get { return Row.Grid?.Column(index); }
        }

        public object Value
        {
            get { return Row.ListRow != null ? Row.ListRow[index] : Row.GridRow.Cells[index].Value; }
            set { Row.GridRow.Cells[index].Value = value; }
        }

        public string Text
        {
            get
            {
                UltraCombo combo = Column?.ValueList as UltraCombo;
                object value = Value;
                if (combo != null && value != null && !(value is DBNull)) return combo.DisplayText(value);
                return Convert.ToString(value);
            }
        }
    }

    public class BandsCollection
    {
        private readonly List<UltraGridBand> bands = new List<UltraGridBand>();

        public UltraGridBand this[int index]
        {
            get { return bands[index]; }
        }

        /// <summary>
        /// Only one band is kept here, so the child rows of related tables are never shown. The
        /// real grid adds a band for each relation of a hierarchical source and shows the child
        /// rows under their parents.
        /// </summary>
        internal void Reset(UltraGridBand band)
        {
            bands.Clear();
            bands.Add(band);
        }
    }

    /// <summary>The columns of the grid's rows, or of a combo's list.</summary>
    public class UltraGridBand
    {
        private readonly UltraGrid grid;

        internal UltraGridBand(UltraGrid grid)
        {
            this.grid = grid;
            Columns = new ColumnsCollection(grid.Columns.Cast<DataGridViewColumn>().OrderBy(c => c.Index).Select(UltraGridColumn.Of));
        }

        /// <summary>
        /// The columns of a combo's list have no DataGridViewColumn here, so setting their Hidden,
        /// Width, CellActivation, Style or header caption does nothing. The drop-down shows only
        /// the display text. The real combo shows these columns in its drop-down and applies those
        /// settings to them.
        /// </summary>
        internal UltraGridBand(DataTable table)
        {
            Columns = new ColumnsCollection(table == null ? new UltraGridColumn[0] : table.Columns.Cast<DataColumn>().Select(c => new UltraGridColumn(null, c.ColumnName)));
        }

        public ColumnsCollection Columns { get; }

        /// <summary>
        /// ColHeadersVisible can only be set here, and only a grid's band acts on it; a combo's
        /// band ignores it. The real band also reads the setting back.
        /// </summary>
        public bool ColHeadersVisible
        {
            set { if (grid != null) grid.ColumnHeadersVisible = value; }
        }
    }

    /// <summary>
    /// This collection is a plain list that can only be indexed by position. The real collection
    /// can also be indexed by a column's key.
    /// </summary>
    public class ColumnsCollection : List<UltraGridColumn>
    {
        internal ColumnsCollection(IEnumerable<UltraGridColumn> columns) : base(columns)
        {
        }
    }

    public class ColumnHeader
    {
        private readonly UltraGridColumn column;

        internal ColumnHeader(UltraGridColumn column)
        {
            this.column = column;
        }

        public string Caption
        {
            get { return column.GridColumn != null ? column.GridColumn.HeaderText : column.Key; }
            set { if (column.GridColumn != null) column.GridColumn.HeaderText = value; }
        }
    }

    /// <summary>A grid column (kept in its DataGridViewColumn's Tag) or a combo list column.</summary>
    public class UltraGridColumn
    {
        internal readonly DataGridViewColumn GridColumn;
        internal readonly string Key;

        internal UltraGridColumn(DataGridViewColumn gridColumn, string key)
        {
            GridColumn = gridColumn;
            Key = key;
            Header = new ColumnHeader(this);
        }

        internal static UltraGridColumn Of(DataGridViewColumn column)
        {
            UltraGridColumn ultra = column.Tag as UltraGridColumn;
            if (ultra == null) column.Tag = ultra = new UltraGridColumn(column, column.Name);
            return ultra;
        }

        public ColumnHeader Header { get; }
        public string MaskInput { get; set; }
        public IValueList ValueList { get; set; }

        /// <summary>
        /// Hidden, Width and CellActivation can only be set here, and they act only on a grid's
        /// column. The real column also reads each of them back.
        /// </summary>
        public bool Hidden
        {
            set { if (GridColumn != null) GridColumn.Visible = !value; }
        }

        public int Width
        {
            set { if (GridColumn != null) GridColumn.Width = value; }
        }

        public Activation CellActivation
        {
            set { if (GridColumn != null) GridColumn.ReadOnly = value == Activation.NoEdit; }
        }

        /// <summary>Currency shows two decimals; the other styles edit as text or through the value list.</summary>
        public ColumnStyle Style
        {
            set { if (GridColumn != null && value == ColumnStyle.Currency) GridColumn.DefaultCellStyle.Format = "N2"; }
        }
    }

    /// <summary>
    /// A drop-down list bound to its DataSource; Value is the selected row's ValueMember (the
    /// typed text when it has no DataSource). Binding raises InitializeLayout and picks no row;
    /// picking a row raises RowSelected. As a column's ValueList it gives the display text of a value.
    /// </summary>
    public class UltraCombo : ComboBox, ISupportInitialize, IValueList
    {
        public UltraCombo()
        {
            base.DropDownStyle = ComboBoxStyle.DropDown;
        }

        private bool binding;

        public UIElementBorderStyle BorderStyle { get; set; }
        public CheckedListSettings CheckedListSettings { get; } = new CheckedListSettings();
        public UltraGridLayout DisplayLayout { get; } = new UltraGridLayout();
        public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
        public Size PreferredDropDownSize { get; set; }

        public new UltraComboStyle DropDownStyle
        {
            set { base.DropDownStyle = value == UltraComboStyle.DropDownList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown; }
        }

        public object Value
        {
            get
            {
                object value = SelectedValue;
                if (value == null && DataSource == null && Text.Length > 0) return Text;
                return value;
            }
            set
            {
                SelectedValue = value;
                // A value of another type (a long or a double for an int column) picks the row that reads the same.
                if (SelectedIndex < 0 && value != null && DataSource != null)
                    SelectedIndex = ListItems().Select(i => Convert.ToString(i.Value)).ToList().IndexOf(Convert.ToString(value));
            }
        }

        public UltraGridRow SelectedRow
        {
            get
            {
                DataRowView row = SelectedItem as DataRowView;
                return row == null ? null : new UltraGridRow(row);
            }
        }

        /// <summary>Binds the list; as with the real combo, no row is picked until one is chosen or Value is set.</summary>
        public new object DataSource
        {
            get { return base.DataSource; }
            set
            {
                binding = true;
                base.DataSource = value;
                SelectedIndex = -1;
                binding = false;
            }
        }

        public event InitializeLayoutEventHandler InitializeLayout;
        public event RowSelectedEventHandler RowSelected;

        protected override void OnDataSourceChanged(EventArgs e)
        {
            base.OnDataSourceChanged(e);
            DisplayLayout.Bands.Reset(new UltraGridBand(Table));
            InitializeLayout?.Invoke(this, new InitializeLayoutEventArgs(DisplayLayout));
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            UltraGridRow row = SelectedRow;
            if (row != null && !binding) RowSelected?.Invoke(this, new RowSelectedEventArgs(row));
        }

        private DataTable Table
        {
            get { return DataSource as DataTable ?? (DataSource as DataView)?.Table; }
        }

        /// <summary>The list's rows as value (ValueMember) and text (DisplayMember).</summary>
        internal IEnumerable<ListItem> ListItems()
        {
            DataTable table = Table;
            if (table == null || table.Columns.Count == 0) yield break;
            string valueMember = string.IsNullOrEmpty(ValueMember) ? table.Columns[0].ColumnName : ValueMember;
            string displayMember = string.IsNullOrEmpty(DisplayMember) ? valueMember : DisplayMember;
            foreach (DataRow row in table.Rows)
                if (row.RowState != DataRowState.Deleted) yield return new ListItem(row[valueMember], Convert.ToString(row[displayMember]));
        }

        /// <summary>The display text of the row whose value reads as the given one; else the value itself.</summary>
        internal string DisplayText(object value)
        {
            string key = Convert.ToString(value);
            foreach (ListItem item in ListItems())
                if (Convert.ToString(item.Value) == key) return item.Text;
            return key;
        }

        internal class ListItem
        {
            public ListItem(object value, string text)
            {
                Value = value;
                Text = text;
            }

            public object Value { get; }
            public string Text { get; }

            public override string ToString()
            {
                return Text;
            }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    public class CheckedListSettings
    {
        /// <summary>
        /// CheckStateMember is only kept here and shows nothing. The real combo shows a check box
        /// on each list item, bound to the named column.
        /// </summary>
        public string CheckStateMember { get; set; }
    }

    public class UltraGridLayout
    {
        public Appearance Appearance { get; set; } = new Appearance();
        public AutoFitStyle AutoFitStyle { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public DefaultableBoolean CaptionVisible { get; set; }
        public GroupByBox GroupByBox { get; } = new GroupByBox();
        public int MaxColScrollRegions { get; set; }
        public int MaxRowScrollRegions { get; set; }
        public UltraGridOverride Override { get; } = new UltraGridOverride();
        public BandsCollection Bands { get; } = new BandsCollection();
        public ScrollBounds ScrollBounds { get; set; }
        public ScrollStyle ScrollStyle { get; set; }
        public TabNavigation TabNavigation { get; set; }
        public ViewStyle ViewStyle { get; set; }
        public ViewStyleBand ViewStyleBand { get; set; }
    }

    public class GroupByBox
    {
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance BandLabelAppearance { get; set; } = new Appearance();
        public UIElementBorderStyle BorderStyle { get; set; }
        public Appearance PromptAppearance { get; set; } = new Appearance();
    }

    public class UltraGridOverride
    {
        public Appearance ActiveCellAppearance { get; set; } = new Appearance();
        public Appearance ActiveRowAppearance { get; set; } = new Appearance();
        public AllowAddNew AllowAddNew { get; set; }
        public DefaultableBoolean AllowDelete { get; set; }
        public DefaultableBoolean AllowUpdate { get; set; }
        public UIElementBorderStyle BorderStyleCell { get; set; }
        public UIElementBorderStyle BorderStyleRow { get; set; }
        public Appearance CardAreaAppearance { get; set; } = new Appearance();
        public Appearance CellAppearance { get; set; } = new Appearance();
        public CellClickAction CellClickAction { get; set; }
        public int CellPadding { get; set; }
        public ColumnAutoSizeMode ColumnAutoSizeMode { get; set; }
        public Appearance GroupByRowAppearance { get; set; } = new Appearance();
        public Appearance HeaderAppearance { get; set; } = new Appearance();
        public HeaderClickAction HeaderClickAction { get; set; }
        public HeaderStyle HeaderStyle { get; set; }
        public Appearance RowAppearance { get; set; } = new Appearance();
        public Appearance RowSelectorAppearance { get; set; } = new Appearance();
        public DefaultableBoolean RowSelectors { get; set; }
        public SelectType SelectTypeCell { get; set; }
        public SelectType SelectTypeCol { get; set; }
        public SelectType SelectTypeRow { get; set; }
        public Appearance SelectedRowAppearance { get; set; } = new Appearance();
        public Appearance TemplateAddRowAppearance { get; set; } = new Appearance();
    }
}

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
    /// <summary>Exports a grid as a tab-separated sheet: the visible columns' captions, then each row's cell text.</summary>
    public class UltraGridExcelExporter : Component
    {
        public UltraGridExcelExporter(IContainer container)
        {
            container.Add(this);
        }

        /// <summary>
        /// This writes plain tab-separated text, whatever extension the file name has. The real
        /// exporter writes an Excel workbook.
        /// </summary>
        public void Export(UltraGrid grid, string fileName)
        {
            List<int> columns = grid.Columns.Cast<DataGridViewColumn>().Where(c => c.Visible).OrderBy(c => c.DisplayIndex).Select(c => c.Index).ToList();
            using (StreamWriter writer = new StreamWriter(fileName))
            {
                writer.WriteLine(string.Join("\t", columns.Select(c => grid.Columns[c].HeaderText)));
                foreach (UltraGridRow row in grid.Rows)
                    writer.WriteLine(string.Join("\t", columns.Select(c => row.Cells[c].Text)));
            }
        }
    }
}
