// Stands for the Janus GridEX grid control: a DataGridView (virtual mode) that binds, shows, edits, sorts and filters rows.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Janus.Windows.GridEX
{
    public class GridEX : UserControl, ISupportInitialize
    {
        readonly DataGridView view = new DataGridView
        {
            Dock = DockStyle.Fill, VirtualMode = true, AllowUserToAddRows = false, AllowUserToDeleteRows = false,
            AllowUserToResizeRows = false, SelectionMode = DataGridViewSelectionMode.FullRowSelect, MultiSelect = false,
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2, RowHeadersVisible = false, BackgroundColor = SystemColors.Window,
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize,   // a header font larger than the default still shows
        };
        object dataSource; string dataMember;
        IList list;
        List<GridEXRow> all = new List<GridEXRow>(), shown = new List<GridEXRow>();
        readonly Dictionary<object, GridEXRow> rowOf = new Dictionary<object, GridEXRow>();
        readonly HashSet<GridEXRow> edited = new HashSet<GridEXRow>();
        GridEXRow pendingNew;
        int current = -1, busy;
        DateTime cellClicked;
        bool initializing, syncing;
        InheritableBoolean allowEdit, allowAddNew, allowDelete, rowHeaders;
        SelectionMode selectionMode;

        public GridEX()
        {
            RootTable = new GridEXTable(this);
            SelectedItems = new GridEXSelectedItemCollection(this);
            Controls.Add(view);
            view.CellValueNeeded += (s, e) => { var r = RowAt(e.RowIndex); if (r != null) { var v = r.GetValue(ColumnAt(e.ColumnIndex)); e.Value = v is DBNull ? null : v; } };
            view.CellValuePushed += (s, e) => Pushed(e.RowIndex, ColumnAt(e.ColumnIndex), e.Value);
            view.CellBeginEdit += (s, e) =>
            {
                var r = RowAt(e.RowIndex); if (r == null) return;
                var a = new EditingCellEventArgs(ColumnAt(e.ColumnIndex));
                EditingCell?.Invoke(this, a); e.Cancel = a.Cancel;
            };
            view.CurrentCellDirtyStateChanged += (s, e) =>
            {   // a tick or a pick from a list is a finished change
                if (view.IsCurrentCellDirty && (view.CurrentCell is DataGridViewCheckBoxCell || view.CurrentCell is DataGridViewComboBoxCell))
                    view.CommitEdit(DataGridViewDataErrorContexts.Commit);
            };
            view.CellFormatting += (s, e) =>
            {
                var c = ColumnAt(e.ColumnIndex);
                FormatCell(RowAt(e.RowIndex), c, e.CellStyle);
                if (c != null && c.HasValueList && c.ValueList.TextOf(e.Value) is string text) { e.Value = text; e.FormattingApplied = true; }
            };
            view.RowPrePaint += (s, e) => { var r = RowAt(e.RowIndex); if (r != null) FormattingRow?.Invoke(this, new RowLoadEventArgs(r)); };
            view.CellToolTipTextNeeded += (s, e) => { var r = RowAt(e.RowIndex); if (r != null && e.ColumnIndex >= 0) e.ToolTipText = r.Cells.Existing(ColumnAt(e.ColumnIndex))?.ToolTipText; };
            view.CurrentCellChanged += (s, e) => { if (view.CurrentCell != null) current = view.CurrentCell.RowIndex; };
            view.SelectionChanged += (s, e) => { if (!syncing) SelectionChanged?.Invoke(this, e); };
            view.CellClick += (s, e) => { cellClicked = DateTime.Now; if (RowAt(e.RowIndex) != null && e.ColumnIndex >= 0 && !view.IsCurrentCellInEditMode) view.BeginEdit(true); };
            view.CellContentClick += (s, e) =>
            {
                var c = ColumnAt(e.ColumnIndex);
                if (c == null || !c.IsButton || RowAt(e.RowIndex) == null) return;
                current = e.RowIndex;
                columnButtonClick?.Invoke(this, new ColumnActionEventArgs(c));
            };
            view.CellDoubleClick += (s, e) => { var r = RowAt(e.RowIndex); if (r != null) RowDoubleClick?.Invoke(this, new RowActionEventArgs(r)); };
            view.Click += (s, e) => OnClick(e);
            view.DoubleClick += (s, e) => OnDoubleClick(e);
            view.MouseClick += (s, e) => OnMouseClick(e);
            view.DataError += (s, e) => e.ThrowException = false;
            view.ColumnHeaderMouseClick += (s, e) =>
            {
                if (!AutomaticSort || e.Button != MouseButtons.Left) return;
                var c = ColumnAt(e.ColumnIndex);
                var first = RootTable.SortKeys.FirstOrDefault();
                var order = first != null && first.Column == c && first.SortOrder == SortOrder.Ascending ? SortOrder.Descending : SortOrder.Ascending;
                RootTable.SortKeys.Clear(); RootTable.SortKeys.Add(new GridEXSortKey(c, order));
            };
            view.EditingControlShowing += (s, e) =>
            {
                e.Control.MouseDown -= EditorMouseDown; e.Control.MouseDown += EditorMouseDown;
                if (!(e.Control is ComboBox cb)) return;
                cb.DropDown -= ComboDropDown; cb.DropDown += ComboDropDown;
                var c = ColumnAt(view.CurrentCell.ColumnIndex);   // Mono's list editor opens on its first item: it shows the cell's own
                cb.SelectedIndex = c.ValueList.ToList().FindIndex(i => Conditions.Same(i.Value, GetRow()?.GetValue(c)));
            };
            view.NewRowNeeded += (s, e) => NewRow();
            view.RowLeave += (s, e) =>
            {   // leaving a new or changed row commits it, unless AddingRecord/UpdatingRecord cancels: then the row stays current
                var r = RowAt(e.RowIndex);
                if (r == null || (r != pendingNew && !edited.Contains(r))) return;
                var a = new CancelEventArgs();
                (r == pendingNew ? AddingRecord : UpdatingRecord)?.Invoke(this, a);
                if (a.Cancel) { if (IsHandleCreated) BeginInvoke((Action)(() => MoveToRowIndex(shown.IndexOf(r)))); return; }
                edited.Remove(r);
                if (r == pendingNew) CommitNew();
            };
            view.CancelRowEdit += (s, e) =>
            {
                if (pendingNew == null) return;
                (pendingNew.item as IEditableObject)?.CancelEdit();
                all.Remove(pendingNew); shown.Remove(pendingNew); pendingNew = null;
            };
            view.UserDeletingRow += (s, e) =>
            {
                e.Cancel = true;
                var r = RowAt(e.Row.Index);
                if (r != null) BeginInvoke((Action)(() => DeleteRow(r)));
            };
        }

        // ---- what the designer sets ----
        public GridEXLayout DesignTimeLayout { get; set; }
        public bool GroupByBoxVisible { get; set; } = true;
        public VisualStyle VisualStyle { get; set; }
        public InheritableBoolean TableHeaders { get; set; }
        public bool AllowColumnDrag { get; set; } = true;
        public bool AllowCardSizing { get; set; } = true;
        public bool AutomaticSort { get; set; } = true;
        public bool AlternatingColors { get; set; }
        public bool UpdateOnLeave { get; set; } = true;
        public bool RecordNavigator { get; set; }
        public UpdateMode UpdateMode { get; set; }
        public BoundMode BoundMode { get; set; }
        public InheritableBoolean TotalRow { get; set; }
        public TotalRowPosition TotalRowPosition { get; set; }
        public CellSelectionMode CellSelectionMode { get; set; }
        public HideSelection HideSelection { get; set; }
        public FocusCellDisplayMode FocusCellDisplayMode { get; set; }
        public FilterRowButtonStyle FilterRowButtonStyle { get; set; }
        public FilterMode FilterMode { get; set; }
        public ColumnAutoSizeMode ColumnAutoSizeMode { get; set; }
        public View View { get; set; }
        public NewRowPosition NewRowPosition { get; set; }
        public GroupMode GroupMode { get; set; }
        public RowHeaderContent RowHeaderContent { get; set; }
        public int GroupIndent { get; set; }
        public int ErrorImageIndex { get; set; } = -1;
        public GridEXFormatStyle HeaderFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyle TableHeaderFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyle TotalRowFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyle SelectedFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyle SelectedInactiveFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyle NewRowFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyle AlternatingRowFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyle GroupRowFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyle RowFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyle RowWithErrorsFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyle CardColumnHeaderFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyle CardCaptionFormatStyle { get; set; } = new GridEXFormatStyle();
        public GridEXFormatStyleCollection FormatStyles { get; } = new GridEXFormatStyleCollection();
        public GridEXDropDownCollection DropDowns { get; } = new GridEXDropDownCollection();

        public InheritableBoolean AllowEdit { get => allowEdit; set { allowEdit = value; Sync(); } }
        public InheritableBoolean AllowAddNew { get => allowAddNew; set { allowAddNew = value; Sync(); } }
        public InheritableBoolean AllowDelete { get => allowDelete; set { allowDelete = value; Sync(); } }
        public InheritableBoolean RowHeaders { get => rowHeaders; set { rowHeaders = value; Sync(); } }
        public SelectionMode SelectionMode { get => selectionMode; set { selectionMode = value; Sync(); } }
        public Color GridLineColor { get => view.GridColor; set => view.GridColor = value; }
        public bool ColumnAutoResize { get => view.AutoSizeColumnsMode == DataGridViewAutoSizeColumnsMode.Fill; set => view.AutoSizeColumnsMode = value ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None; }
        public ScrollBars ScrollBars
        {
            get => view.ScrollBars == System.Windows.Forms.ScrollBars.None ? ScrollBars.None : view.ScrollBars == System.Windows.Forms.ScrollBars.Vertical ? ScrollBars.Vertical : ScrollBars.Both;
            set => view.ScrollBars = value == ScrollBars.None ? System.Windows.Forms.ScrollBars.None : value == ScrollBars.Vertical ? System.Windows.Forms.ScrollBars.Vertical : System.Windows.Forms.ScrollBars.Both;
        }
        public int FrozenColumns
        {
            get => view.Columns.Cast<DataGridViewColumn>().Count(c => c.Frozen);
            set { foreach (DataGridViewColumn c in view.Columns) c.Frozen = c.Index < value; }
        }
        public int VerticalScrollPosition
        {
            get => Math.Max(0, view.FirstDisplayedScrollingRowIndex);
            set { if (value >= 0 && value < view.RowCount) view.FirstDisplayedScrollingRowIndex = value; }
        }

        public void BeginInit() => initializing = true;
        public void EndInit() { initializing = false; Sync(); ApplyView(); }

        // ---- events the forms handle ----
        public event EventHandler<ColumnActionEventArgs> CellValueChanged, CellEdited, CellUpdated, DropDown;
        /// <summary>Which columns carried buttons was in the designer's layout, which is not to be had: a grid whose
        /// form handles this gets one column of buttons of its own, "ButtonColumn", whose click raises it.</summary>
        public event EventHandler<ColumnActionEventArgs> ColumnButtonClick
        {
            add { columnButtonClick += value; if (RootTable.Columns.Find("ButtonColumn") == null) AddColumn("ButtonColumn", null, true).Caption = ""; }
            remove { columnButtonClick -= value; }
        }
        EventHandler<ColumnActionEventArgs> columnButtonClick;
        public event EventHandler<EditingCellEventArgs> EditingCell;
        public event EventHandler<RowLoadEventArgs> FormattingRow, LoadingRow;
        public event EventHandler<RowActionEventArgs> RowDoubleClick;
        public event EventHandler<GetNewRowEventArgs> GetNewRow;
        public event EventHandler<RowCheckStateChangingEventArgs> RowCheckStateChanging;
        public event CancelEventHandler AddingRecord, UpdatingRecord;
        public event EventHandler SelectionChanged, FilterApplied;

        // ---- data ----
        public GridEXTable RootTable { get; }
        public object DataSource { get => dataSource; set { dataSource = value; Bind(); } }
        public string DataMember { get => dataMember; set { dataMember = value; Bind(); } }
        public void SetDataBinding(object dataSource, string dataMember) { this.dataSource = dataSource; this.dataMember = dataMember; Bind(); }

        void Bind()
        {
            if (list is IBindingList old) old.ListChanged -= ListChanged;
            if (view.HorizontalScrollingOffset > 0 && view.CurrentCell != null)
            {   // scrolled right, Mono's grid would paint columns it no longer has: back to the first one
                syncing = true;
                view.CurrentCell = view[view.Columns.Cast<DataGridViewColumn>().First(c => c.Visible).Index, view.CurrentCell.RowIndex];
                syncing = false;
            }
            object src = dataSource; string member = dataMember ?? "";
            if (src is DataSet ds && member.Length == 0 && ds.Tables.Count > 0) src = ds.Tables[0];
            if (src is DataTable dt && member == dt.TableName) member = "";   // a table source named by its own DataMember
            list = src == null ? null : ListBindingHelper.GetList(src, member) as IList;
            var props = list == null ? new PropertyDescriptorCollection(null)
                : (list as ITypedList)?.GetItemProperties(null) ?? ListBindingHelper.GetListItemProperties(list);   // Mono has no (source, member, accessors) form
            var fields = props.Cast<PropertyDescriptor>().Where(p => p.PropertyType == typeof(string) || !typeof(IEnumerable).IsAssignableFrom(p.PropertyType)).ToList();
            DataTable table = (list as DataView)?.Table;
            foreach (var p in fields)
            {
                var c = RootTable.Columns.Find(p.Name);
                if (c == null) c = AddColumn(p.Name, p);
                else { c.prop = p; c.DataType = Nullable.GetUnderlyingType(p.PropertyType) ?? p.PropertyType; RebuildColumn(c); }
                if (c.Caption == c.Key) c.Caption = table?.Columns[p.Name]?.Caption ?? p.DisplayName;
            }
            foreach (var c in RootTable.Columns.Where(c => c.prop != null && !fields.Contains(c.prop)).ToList()) { view.Columns.Remove(c.view); c.view = null; }
            RootTable.Columns.RemoveBound(fields);
            if (list is IBindingList bl) bl.ListChanged += ListChanged;
            Sync();
            Refetch();
        }

        void ListChanged(object sender, ListChangedEventArgs e)
        {
            if (e.ListChangedType == ListChangedType.ItemChanged && e.NewIndex >= 0 && e.NewIndex < list.Count)
            { if (rowOf.TryGetValue(KeyOf(list[e.NewIndex]), out var r)) InvalidateRow(r); return; }
            if (busy > 0) return;   // the grid's own add or commit: its rows already hold the change
            if (view.IsCurrentCellInEditMode) { if (IsHandleCreated) BeginInvoke((Action)Refetch); return; }
            if (e.ListChangedType == ListChangedType.PropertyDescriptorAdded || e.ListChangedType == ListChangedType.PropertyDescriptorDeleted) Bind();
            else Refetch();
        }

        static object KeyOf(object item) => item is DataRowView drv ? drv.Row : item;

        /// <summary>Reads the bound rows again.</summary>
        public void Refetch()
        {
            if (list == null) { if (dataSource != null || BoundMode != BoundMode.Unbound) { all.Clear(); rowOf.Clear(); } ApplyView(); return; }
            var rows = new List<GridEXRow>();
            foreach (object item in list)
            {
                if (!rowOf.TryGetValue(KeyOf(item), out var r)) rowOf[KeyOf(item)] = r = new GridEXRow(this, item);
                rows.Add(r);
            }
            all = rows; pendingNew = null;
            rowOf.Clear(); foreach (var r in rows) rowOf[KeyOf(r.item)] = r;
            ApplyView();
            if (LoadingRow != null) foreach (var r in rows) LoadingRow(this, new RowLoadEventArgs(r));
        }

        internal GridEXRow ChildRow(DataRowView item) => rowOf.TryGetValue(item.Row, out var r) ? r : rowOf[item.Row] = new GridEXRow(this, item);

        /// <summary>Filters and sorts the rows into view.</summary>
        internal void ApplyView()
        {
            IEnumerable<GridEXRow> q = all.Where(r => r == pendingNew || RootTable.filter == null || RootTable.filter.Matches(r));
            IOrderedEnumerable<GridEXRow> o = null;
            foreach (var k in RootTable.SortKeys)
            {
                Func<GridEXRow, object> key = r => r.GetValue(k.Column);
                var cmp = Comparer<object>.Create(Conditions.Compare);
                o = o == null ? (k.SortOrder == SortOrder.Ascending ? q.OrderBy(key, cmp) : q.OrderByDescending(key, cmp))
                    : (k.SortOrder == SortOrder.Ascending ? o.ThenBy(key, cmp) : o.ThenByDescending(key, cmp));
            }
            shown = (o ?? q).ToList();
            var first = RootTable.SortKeys.FirstOrDefault();
            foreach (var c in RootTable.Columns.Where(c => c.view != null))
                c.view.HeaderCell.SortGlyphDirection = first?.Column != c ? System.Windows.Forms.SortOrder.None
                    : first.SortOrder == SortOrder.Ascending ? System.Windows.Forms.SortOrder.Ascending : System.Windows.Forms.SortOrder.Descending;
            SyncRows();
        }

        void SyncRows()
        {
            if (initializing) return;
            if (busy > 0) { if (IsHandleCreated) BeginInvoke((Action)SyncRows); return; }
            int n = view.Columns.Count == 0 ? 0 : shown.Count + (view.AllowUserToAddRows ? 1 : 0);
            var before = GetRow();
            syncing = true;
            try
            {
                if (view.IsCurrentCellInEditMode) view.CancelEdit();
                if (view.RowCount != n) { view.Rows.Clear(); if (n > 0) view.RowCount = n; }
            }
            finally { syncing = false; }
            if (current >= shown.Count) current = shown.Count - 1;
            if (current < 0 && shown.Count > 0) current = 0;
            view.Invalidate();
            if (GetRow() != before && GetRow() != null) SelectionChanged?.Invoke(this, EventArgs.Empty);   // the current row is another one now
        }

        void Sync()
        {
            view.ReadOnly = allowEdit == InheritableBoolean.False;
            view.AllowUserToAddRows = allowAddNew == InheritableBoolean.True && (list == null ? BoundMode == BoundMode.Unbound : (list as IBindingList)?.AllowNew == true);
            view.AllowUserToDeleteRows = allowDelete == InheritableBoolean.True;
            view.MultiSelect = selectionMode == SelectionMode.MultipleSelection;
            view.RowHeadersVisible = rowHeaders == InheritableBoolean.True;
            if (!initializing) SyncRows();
        }

        void ApplyStyles()
        {
            view.EnableHeadersVisualStyles = HeaderFormatStyle.BackColor.IsEmpty;
            HeaderFormatStyle.ApplyTo(view.ColumnHeadersDefaultCellStyle, Font);
            RowFormatStyle.ApplyTo(view.DefaultCellStyle, Font);
            if (!SelectedFormatStyle.BackColor.IsEmpty) view.DefaultCellStyle.SelectionBackColor = SelectedFormatStyle.BackColor;
            if (!SelectedFormatStyle.ForeColor.IsEmpty) view.DefaultCellStyle.SelectionForeColor = SelectedFormatStyle.ForeColor;
            if (AlternatingColors) AlternatingRowFormatStyle.ApplyTo(view.AlternatingRowsDefaultCellStyle, Font);
        }

        // The form's BindingContext, made later (by Mono's list editor as it opens), would end an edit and rebind the form's grids.
        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); ApplyStyles(); _ = BindingContext; }
        public override void Refresh() { ApplyStyles(); view.Invalidate(); base.Refresh(); }

        void FormatCell(GridEXRow r, GridEXColumn c, DataGridViewCellStyle style)
        {
            if (r == null) return;
            foreach (var fc in RootTable.FormatConditions) if (fc.Matches(r)) fc.FormatStyle.ApplyTo(style, Font);
            if (r == pendingNew) NewRowFormatStyle.ApplyTo(style, Font);
            r.RowStyle?.ApplyTo(style, Font);
            r.Cells.Existing(c)?.FormatStyle?.ApplyTo(style, Font);
        }

        // ---- columns ----
        internal GridEXColumn AddColumn(string key, PropertyDescriptor prop, bool button = false)
        {
            var c = new GridEXColumn(this, key, prop) { IsButton = button };
            RootTable.Columns.Add(c);
            RebuildColumn(c);
            SyncRows();
            return c;
        }

        /// <summary>Makes the column's view again after its kind changed: text, tick box or list of values.</summary>
        internal void RebuildColumn(GridEXColumn c)
        {
            if (c.grid != this || RootTable.Columns.IndexOf(c) < 0) return;
            bool readOnly = c.EditType == EditType.NoEdit || c.prop?.IsReadOnly == true;
            if (c.view is DataGridViewComboBoxColumn combo && c.HasValueList)
            {   // Mono's column hands a new list to its template only: the rows already shown keep the old one
                combo.DataSource = c.ValueList.ToList(); combo.ReadOnly = readOnly;
                foreach (DataGridViewRow row in view.Rows) if (row.Cells[combo.Index] is DataGridViewComboBoxCell cell) cell.DataSource = combo.DataSource;
                return;
            }
            DataGridViewColumn v;
            if (c.HasValueList)
                v = new DataGridViewComboBoxColumn { DataSource = c.ValueList.ToList(), ValueMember = "Value", DisplayMember = "Text", DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing };
            else if (c.IsCheckBox) v = new DataGridViewCheckBoxColumn();
            else if (c.IsButton) v = new DataGridViewButtonColumn { Text = "...", UseColumnTextForButtonValue = true };
            else { v = new DataGridViewTextBoxColumn(); if (c.DataType != null) v.ValueType = c.DataType; }
            v.Name = c.Key; v.HeaderText = c.Caption; v.Visible = c.Visible; v.Tag = c;
            v.SortMode = DataGridViewColumnSortMode.Programmatic;
            v.MinimumWidth = 40;   // a grid that fits its columns to its width (ColumnAutoResize) keeps them readable, scrolling past
            v.ReadOnly = readOnly;
            int at = c.view != null ? view.Columns.IndexOf(c.view) : -1;
            if (at >= 0) { v.Width = c.view.Width; view.Columns.RemoveAt(at); view.Columns.Insert(at, v); } else view.Columns.Add(v);
            c.view = v;
        }

        GridEXColumn ColumnAt(int index) => index >= 0 && index < view.Columns.Count ? view.Columns[index].Tag as GridEXColumn : null;

        GridEXColumn ColumnOf(object column) =>
            column as GridEXColumn ?? (column is string key ? RootTable.Columns[key] : RootTable.Columns[Convert.ToInt32(column)]);

        public void AutoSizeColumns() => view.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells);

        // ---- rows ----
        GridEXRow RowAt(int index) => index >= 0 && index < shown.Count ? shown[index] : null;
        internal int PositionOf(GridEXRow r) => shown.IndexOf(r);
        internal void InvalidateRow(GridEXRow r) { int i = shown.IndexOf(r); if (i >= 0 && i < view.RowCount) view.InvalidateRow(i); }

        public int RowCount => shown.Count;
        public GridEXRow GetRow() => RowAt(current);
        public GridEXRow GetRow(int position) => RowAt(position);
        public GridEXRow CurrentRow => GetRow();
        public GridEXRow[] GetRows() => shown.ToArray();
        public GridEXRow[] GetDataRows() => shown.Where(r => r.RowType == RowType.Record).ToArray();
        public GridEXRow[] GetCheckedRows() => all.Where(r => r.IsChecked).ToArray();
        public void UnCheckAllRecords() { foreach (var r in all) r.IsChecked = false; }

        public int Row { get => current; set => MoveToRowIndex(value); }
        public int Col
        {
            get => view.CurrentCell?.ColumnIndex ?? 0;
            set { if (current >= 0 && current < view.RowCount && value < view.ColumnCount) view.CurrentCell = view[value, current]; }
        }
        public void MoveFirst() => MoveToRowIndex(0);
        public void MoveToRowIndex(int index)
        {
            if (index < 0 || index >= shown.Count) return;
            current = index;
            var col = view.Columns.Cast<DataGridViewColumn>().FirstOrDefault(c => c.Visible);
            if (col != null && index < view.RowCount) view.CurrentCell = view[col.Index, index];
        }

        public object GetValue(object column) => GetRow()?.GetValue(ColumnOf(column));
        public void SetValue(object column, object value) => GetRow()?.SetValue(ColumnOf(column), value);

        /// <summary>Ends the cell being edited and writes the current row to its data.</summary>
        public bool UpdateData()
        {
            bool ok = !view.IsCurrentCellInEditMode || view.EndEdit();
            var r = GetRow();
            if (r == pendingNew && r != null) CommitNew();
            else if (r?.item is DataRowView drv && drv.IsEdit) drv.EndEdit();
            return ok;
        }

        /// <summary>Adds an empty row of the grid's own (unbound mode) and returns it.</summary>
        public GridEXRow AddItem()
        {
            var r = new GridEXRow(this, null);
            all.Add(r);
            ApplyView();
            return r;
        }

        public void ClearItems() { all.Clear(); ApplyView(); }

        internal bool DeleteRow(GridEXRow r)
        {
            if (r.item is DataRowView drv) drv.Delete();
            else if (r.item != null && list != null && !list.IsFixedSize) list.Remove(r.item);
            all.Remove(r); edited.Remove(r);
            if (!(list is IBindingList)) ApplyView();
            return true;
        }

        void NewRow()
        {
            if (pendingNew != null) return;
            busy++;
            try
            {
                object item = (list as IBindingList)?.AddNew();
                pendingNew = new GridEXRow(this, item) { RowType = RowType.NewRecord };
                if (item != null) rowOf[KeyOf(item)] = pendingNew;
                all.Add(pendingNew); shown.Add(pendingNew);
                current = shown.Count - 1;
            }
            finally { busy--; }
            GetNewRow?.Invoke(this, new GetNewRowEventArgs());   // the new row is the current one
        }

        void CommitNew()
        {
            var r = pendingNew; pendingNew = null;
            r.RowType = RowType.Record;
            busy++;
            try { (r.item as IEditableObject)?.EndEdit(); (list as ICancelAddNew)?.EndNew(list.IndexOf(r.item)); }
            finally { busy--; }
        }

        void Pushed(int index, GridEXColumn c, object value)
        {
            if (c != null && c.HasValueList && c.ValueList.ValueOfText(value) is GridEXValueListItem picked) value = picked.Value;   // Mono's list cell hands back the text picked
            if (index == shown.Count && view.AllowUserToAddRows) NewRow();   // typing into the empty last row starts a record
            var r = RowAt(index);
            if (r == null || c == null || Equals(r.GetValue(c) is DBNull ? null : r.GetValue(c), value) || Conditions.IsEmpty(r.GetValue(c)) && Conditions.IsEmpty(value)) return;   // leaving a cell unchanged is no edit
            busy++;
            try { r.SetValue(c, value); }
            finally { busy--; }
            edited.Add(r);
            var a = new ColumnActionEventArgs(c);
            CellValueChanged?.Invoke(this, a);
            CellEdited?.Invoke(this, a);
            CellUpdated?.Invoke(this, a);
        }

        /// <summary>A click starts editing the cell, so the second click of a double click on a row lands on the editor.</summary>
        void EditorMouseDown(object sender, MouseEventArgs e)
        {
            var r = GetRow();
            if (r != null && (DateTime.Now - cellClicked).TotalMilliseconds <= SystemInformation.DoubleClickTime) RowDoubleClick?.Invoke(this, new RowActionEventArgs(r));
        }

        void ComboDropDown(object sender, EventArgs e) { var c = ColumnAt(view.CurrentCell?.ColumnIndex ?? -1); if (c != null) DropDown?.Invoke(this, new ColumnActionEventArgs(c)); }

        internal void RaiseFilterApplied() => FilterApplied?.Invoke(this, EventArgs.Empty);
        internal void RaiseRowCheckStateChanging(RowCheckStateChangingEventArgs e) => RowCheckStateChanging?.Invoke(this, e);

        /// <summary>Clears the filter of the root table.</summary>
        public void RemoveFilters() => RootTable.RemoveFilter();

        /// <summary>Rows are not grouped here, so there are no groups to open or close.</summary>
        public void ExpandGroups() { }
        public void CollapseGroups() { }

        // ---- selection and hit tests ----
        public GridEXSelectedItemCollection SelectedItems { get; }

        internal IEnumerable<GridEXRow> SelectedRows() =>
            view.SelectedCells.Cast<DataGridViewCell>().Select(c => c.RowIndex).Concat(view.SelectedRows.Cast<DataGridViewRow>().Select(r => r.Index))
                .Distinct().OrderBy(i => i).Select(RowAt).Where(r => r != null);

        internal bool IsSelected(GridEXRow r) => SelectedRows().Contains(r);
        internal void ClearSelection() => view.ClearSelection();
        internal void Select(GridEXRow r, bool on) { int i = shown.IndexOf(r); if (r != null && i < view.RowCount && i >= 0) view.Rows[i].Selected = on; }

        public GridArea HitTest(int x, int y)
        {
            switch (view.HitTest(x, y).Type)
            {
                case DataGridViewHitTestType.Cell: return GridArea.Cell;
                case DataGridViewHitTestType.ColumnHeader: return GridArea.ColumnHeader;
                case DataGridViewHitTestType.RowHeader: return GridArea.RowHeader;
                default: return GridArea.Nowhere;
            }
        }

        public GridEXColumn ColumnFromPoint(int x, int y) => ColumnAt(view.HitTest(x, y).ColumnIndex);
    }
}
