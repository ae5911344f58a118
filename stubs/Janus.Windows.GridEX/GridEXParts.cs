// Stands for the Janus GridEX grid's parts (table, columns, rows, cells, styles, conditions, events, enums).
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
    public enum TriState { Empty = 1, False = 0, True = -1 }   // True and False as the forms read them: -1 and 0
    public enum InheritableBoolean { Default, False, True }
    public enum VisualStyle { Standard, Office2003, Office2007, Office2010, OfficeXP }
    public enum TextAlignment { Empty, Near, Center, Far }
    public enum RowType { Record, NewRecord }
    public enum UpdateMode { RowUpdate, CellUpdate }
    public enum SelectionMode { SingleSelection, MultipleSelection }
    public enum BoundMode { Bound, Unbound }
    // 2 is "is empty": frmExcursionsByChild marks rows "if no attendance uploaded" with CType(2, ConditionOperator).
    public enum ConditionOperator { Equal, NotEqual, IsEmpty, BeginsWith, GreaterThan, In, NotIn }
    public enum LogicalOperator { And, Or }
    public enum SortOrder { Ascending, Descending }
    public enum EditType { Default, NoEdit, CheckBox }
    public enum AggregateFunction { None, Sum }
    public enum GridArea { Nowhere, Cell, ColumnHeader, RowHeader }
    public enum RowCheckState { Unchecked, Checked }
    public enum CheckStateChangeType { Row }
    public enum TotalRowPosition { Default, BottomFixed }
    public enum CellSelectionMode { EntireRow, SingleCell }
    public enum FilterRowButtonStyle { None, ConditionOperatorDropDown }
    public enum FilterMode { None, Automatic }
    public enum HideSelection { Highlight, HighlightInactive, WithoutInactiveGridStyle }
    public enum FocusCellDisplayMode { UseSelectedFormatStyle, UseControlSelectedFormatStyle, Solid, Cell }
    public enum ScrollBars { Both, None, Vertical }
    public enum RowHeaderContent { Empty, RowPosition, RowIndex }
    public enum View { TableView, CardView }
    public enum NewRowPosition { BottomRow }
    public enum GroupMode { Expanded, Collapsed }
    public enum ColumnAutoSizeMode { DisplayedCellsAndHeader, DataAndHeaders }
    public enum BackgroundImageDrawMode { Unspecified }
    public enum BackgroundGradientMode { Empty, WindowsXP }
    public enum Appearance { Default, Flat }
    public enum AlphaMode { Default, Overridden }

    /// <summary>The designer's layout; its string (from the form's resources) is kept as given.</summary>
    public class GridEXLayout { public string LayoutString { get; set; } }

    public class GridEXFormatStyle
    {
        public Color BackColor { get; set; }
        public Color ForeColor { get; set; }
        public Color BackColorGradient { get; set; }
        public TriState FontBold { get; set; } = TriState.Empty;
        public TriState FontItalic { get; set; } = TriState.Empty;
        public TriState FontStrikeout { get; set; } = TriState.Empty;
        public float FontSize { get; set; }
        public Font Font { get; set; }
        public TextAlignment TextAlignment { get; set; }
        public BackgroundGradientMode BackgroundGradientMode { get; set; }
        public BackgroundImageDrawMode BackgroundImageDrawMode { get; set; }
        public AlphaMode BackColorAlphaMode { get; set; }
        public int Alpha { get; set; }
        public float Blend { get; set; }
        public float BlendGradient { get; set; }
        public Appearance Appearance { get; set; }

        internal void ApplyTo(DataGridViewCellStyle s, Font baseFont)
        {
            if (!BackColor.IsEmpty) s.BackColor = BackColor;
            if (!ForeColor.IsEmpty) s.ForeColor = ForeColor;
            if (TextAlignment != TextAlignment.Empty)
                s.Alignment = TextAlignment == TextAlignment.Near ? DataGridViewContentAlignment.MiddleLeft
                    : TextAlignment == TextAlignment.Center ? DataGridViewContentAlignment.MiddleCenter : DataGridViewContentAlignment.MiddleRight;
            Font f = Font ?? s.Font ?? baseFont;
            if (f == null || (Font == null && FontBold == TriState.Empty && FontItalic == TriState.Empty && FontStrikeout == TriState.Empty && FontSize <= 0)) return;
            FontStyle st = f.Style;
            st = Flag(st, FontStyle.Bold, FontBold); st = Flag(st, FontStyle.Italic, FontItalic); st = Flag(st, FontStyle.Strikeout, FontStrikeout);
            s.Font = new Font(f.FontFamily, FontSize > 0 ? FontSize : f.Size, st);
        }

        static FontStyle Flag(FontStyle st, FontStyle f, TriState t) => t == TriState.True ? st | f : t == TriState.False ? st & ~f : st;
    }

    public class GridEXFormatStyleCollection
    {
        readonly Dictionary<string, GridEXFormatStyle> styles = new Dictionary<string, GridEXFormatStyle>(StringComparer.OrdinalIgnoreCase);
        public GridEXFormatStyle this[string key] => styles.TryGetValue(key, out var s) ? s : styles[key] = new GridEXFormatStyle();
    }

    public class GridEXValueListItem
    {
        public GridEXValueListItem(object value, string text) { Value = value; Text = text; }
        public object Value { get; set; }
        public string Text { get; set; }
    }

    public class GridEXValueListItemCollection : IEnumerable<GridEXValueListItem>
    {
        readonly List<GridEXValueListItem> items = new List<GridEXValueListItem>();
        internal event EventHandler Changed;
        internal int Count => items.Count;
        public GridEXValueListItem Add(object value, string text) => Add(new GridEXValueListItem(value, text));
        public GridEXValueListItem Add(GridEXValueListItem item) { items.Add(item); Changed?.Invoke(this, EventArgs.Empty); return item; }
        public void Clear() { items.Clear(); Changed?.Invoke(this, EventArgs.Empty); }
        /// <summary>Makes the list that of the rows given: each row's value and text fields.</summary>
        public void PopulateValueList(IList dataSource, string valueMember, string displayMember)
        {
            items.Clear();
            foreach (object row in dataSource) { var p = TypeDescriptor.GetProperties(row); items.Add(new GridEXValueListItem(p[valueMember].GetValue(row), Convert.ToString(p[displayMember].GetValue(row)))); }
            Changed?.Invoke(this, EventArgs.Empty);
        }
        internal string TextOf(object value) => items.FirstOrDefault(i => Conditions.Same(value, i.Value))?.Text;
        /// <summary>The item whose text this is, when it is no item's value.</summary>
        internal GridEXValueListItem ValueOfText(object text) =>
            text is string t && !items.Any(i => Conditions.Same(t, i.Value)) ? items.FirstOrDefault(i => i.Text == t) : null;
        public IEnumerator<GridEXValueListItem> GetEnumerator() => items.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => items.GetEnumerator();
    }

    public class GridEXColumn
    {
        internal GridEX grid;
        internal PropertyDescriptor prop;     // the bound field; Nothing for a column of its own (unbound)
        internal DataGridViewColumn view;
        string caption; bool visible = true, hasValueList; EditType editType;

        internal GridEXColumn(GridEX grid, string key, PropertyDescriptor prop)
        {
            this.grid = grid; Key = key; this.prop = prop; caption = key;
            DataType = prop == null ? null : Nullable.GetUnderlyingType(prop.PropertyType) ?? prop.PropertyType;
            ValueList.Changed += (s, e) => grid.RebuildColumn(this);
        }

        public string Key { get; }
        internal Type DataType { get; set; }
        public GridEXValueListItemCollection ValueList { get; } = new GridEXValueListItemCollection();
        public bool HasValueList { get => hasValueList || ValueList.Count > 0; set { hasValueList = value; grid.RebuildColumn(this); } }
        public AggregateFunction AggregateFunction { get; set; }
        public string Caption { get => caption; set { caption = value; if (view != null) view.HeaderText = value; } }
        public bool Visible { get => visible; set { visible = value; if (view != null) view.Visible = value; } }
        public EditType EditType { get => editType; set { editType = value; grid.RebuildColumn(this); } }
        internal bool IsCheckBox => EditType == EditType.CheckBox || DataType == typeof(bool);
        internal bool IsButton { get; set; }
    }

    public class GridEXColumnCollection : IEnumerable<GridEXColumn>
    {
        readonly GridEX grid;
        readonly List<GridEXColumn> cols = new List<GridEXColumn>();
        internal GridEXColumnCollection(GridEX grid) { this.grid = grid; }

        internal int Count => cols.Count;
        public GridEXColumn this[int index] => cols[index];
        /// <summary>The column of that key; a key the layout would have held and the data lacks becomes a column of the grid's own.</summary>
        public GridEXColumn this[string key] => Find(key) ?? grid.AddColumn(key, null);
        internal int IndexOf(GridEXColumn c) => cols.IndexOf(c);
        internal GridEXColumn Find(string key) => cols.FirstOrDefault(c => string.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase));
        internal void Add(GridEXColumn c) => cols.Add(c);
        internal void RemoveBound(ICollection<PropertyDescriptor> keep) => cols.RemoveAll(c => c.prop != null && !keep.Contains(c.prop));
        public IEnumerator<GridEXColumn> GetEnumerator() => cols.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => cols.GetEnumerator();
    }

    public class GridEXSortKey
    {
        public GridEXSortKey(GridEXColumn column, SortOrder sortOrder) { Column = column; SortOrder = sortOrder; }
        internal GridEXColumn Column { get; }
        internal SortOrder SortOrder { get; }
    }

    public class GridEXSortKeyCollection : IEnumerable<GridEXSortKey>
    {
        readonly GridEXTable table;
        readonly List<GridEXSortKey> keys = new List<GridEXSortKey>();
        internal GridEXSortKeyCollection(GridEXTable table) { this.table = table; }
        public GridEXSortKey Add(string columnKey, SortOrder order) => Add(new GridEXSortKey(table.Columns[columnKey], order));
        public GridEXSortKey Add(GridEXSortKey key) { keys.Add(key); table.grid.ApplyView(); return key; }
        public void Clear() { keys.Clear(); table.grid.ApplyView(); }
        public IEnumerator<GridEXSortKey> GetEnumerator() => keys.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => keys.GetEnumerator();
    }

    public class GridEXFormatCondition
    {
        readonly GridEXColumn column; readonly ConditionOperator op; readonly object value1;
        public GridEXFormatCondition(GridEXColumn column, ConditionOperator conditionOperator, object value1)
        { this.column = column; op = conditionOperator; this.value1 = value1; }
        public GridEXFormatStyle FormatStyle { get; set; } = new GridEXFormatStyle();
        internal bool Matches(GridEXRow row) => column != null && Conditions.Match(row.GetValue(column), op, value1);
    }

    public class GridEXFormatConditionCollection : IEnumerable<GridEXFormatCondition>
    {
        readonly GridEX grid;
        readonly List<GridEXFormatCondition> items = new List<GridEXFormatCondition>();
        internal GridEXFormatConditionCollection(GridEX grid) { this.grid = grid; }
        public GridEXFormatCondition Add(GridEXFormatCondition c) { items.Add(c); grid.Invalidate(true); return c; }
        public IEnumerator<GridEXFormatCondition> GetEnumerator() => items.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => items.GetEnumerator();
    }

    public class GridEXFilterCondition
    {
        readonly List<KeyValuePair<LogicalOperator, GridEXFilterCondition>> more = new List<KeyValuePair<LogicalOperator, GridEXFilterCondition>>();
        public GridEXFilterCondition() { }
        public GridEXFilterCondition(GridEXColumn column, ConditionOperator conditionOperator, object value1)
        { Column = column; ConditionOperator = conditionOperator; Value1 = value1; }
        GridEXColumn Column { get; }
        ConditionOperator ConditionOperator { get; }
        object Value1 { get; }
        public void AddCondition(GridEXFilterCondition condition) => AddCondition(LogicalOperator.And, condition);
        public void AddCondition(LogicalOperator logicalOperator, GridEXFilterCondition condition) => more.Add(new KeyValuePair<LogicalOperator, GridEXFilterCondition>(logicalOperator, condition));

        internal bool Matches(GridEXRow row)
        {
            bool? r = Column == null ? (bool?)null : Conditions.Match(row.GetValue(Column), ConditionOperator, Value1);
            foreach (var m in more)
            {
                bool b = m.Value.Matches(row);
                r = r == null ? b : m.Key == LogicalOperator.And ? r.Value && b : r.Value || b;
            }
            return r ?? true;
        }
    }

    static class Conditions
    {
        internal static bool IsEmpty(object v) => v == null || v is DBNull || (v is string s && s.Length == 0);

        internal static bool Same(object a, object b) => IsEmpty(a) ? IsEmpty(b) : !IsEmpty(b) && Compare(a, b) == 0;

        internal static int Compare(object a, object b)
        {
            if (IsEmpty(a) || IsEmpty(b)) return IsEmpty(a) ? (IsEmpty(b) ? 0 : -1) : 1;
            if (a is IComparable ca && !(a is string))
            {
                try { return ca.CompareTo(a.GetType().IsInstanceOfType(b) ? b : Convert.ChangeType(b, a.GetType())); }
                catch (Exception ex) when (ex is InvalidCastException || ex is FormatException || ex is ArgumentException || ex is OverflowException) { }
            }
            return string.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase);
        }

        internal static bool Match(object v, ConditionOperator op, object x)
        {
            switch (op)
            {
                case ConditionOperator.Equal: return Same(v, x);
                case ConditionOperator.NotEqual: return !Same(v, x);
                case ConditionOperator.IsEmpty: return IsEmpty(v);
                case ConditionOperator.BeginsWith: return Convert.ToString(v).StartsWith(Convert.ToString(x), StringComparison.CurrentCultureIgnoreCase);
                case ConditionOperator.GreaterThan: return !IsEmpty(v) && Compare(v, x) > 0;
                case ConditionOperator.In: return x is IEnumerable e && !(x is string) && e.Cast<object>().Any(i => Same(v, i));
                default: return !(x is IEnumerable n && !(x is string) && n.Cast<object>().Any(i => Same(v, i)));
            }
        }
    }

    public class GridEXTable
    {
        internal readonly GridEX grid;
        internal GridEXFilterCondition filter;
        internal GridEXTable(GridEX grid)
        {
            this.grid = grid;
            Columns = new GridEXColumnCollection(grid);
            SortKeys = new GridEXSortKeyCollection(this);
            FormatConditions = new GridEXFormatConditionCollection(grid);
        }
        public string Caption { get; set; }
        public GridEXColumnCollection Columns { get; }
        public GridEXSortKeyCollection SortKeys { get; }
        public GridEXFormatConditionCollection FormatConditions { get; }
        public void ApplyFilter(GridEXFilterCondition condition) { filter = condition; grid.ApplyView(); grid.RaiseFilterApplied(); }
        public void RemoveFilter() => ApplyFilter(null);
    }

    public class GridEXCell
    {
        readonly GridEXRow row;
        internal GridEXCell(GridEXRow row, GridEXColumn column) { this.row = row; Column = column; }
        public GridEXColumn Column { get; }
        public object Value { get => row.GetValue(Column); set => row.SetValue(Column, value); }
        /// <summary>The value as shown: its value-list text, else the value as text.</summary>
        public string Text
        {
            get
            {
                object v = Value;
                if (Conditions.IsEmpty(v)) return "";
                return Column.ValueList.TextOf(v) ?? Convert.ToString(v);
            }
            set => Value = Column.ValueList.FirstOrDefault(i => i.Text == value) is GridEXValueListItem item ? item.Value : value;
        }
        public GridEXFormatStyle FormatStyle { get; set; }
        public string ToolTipText { get; set; }
    }

    public class GridEXCellCollection : IEnumerable<GridEXCell>
    {
        readonly GridEXRow row;
        readonly Dictionary<GridEXColumn, GridEXCell> cells = new Dictionary<GridEXColumn, GridEXCell>();
        internal GridEXCellCollection(GridEXRow row) { this.row = row; }
        public GridEXCell this[GridEXColumn column] => cells.TryGetValue(column, out var c) ? c : cells[column] = new GridEXCell(row, column);
        public GridEXCell this[string key] => this[row.GridEX.RootTable.Columns[key]];
        public GridEXCell this[int index] => this[row.GridEX.RootTable.Columns[index]];
        internal GridEXCell Existing(GridEXColumn column) => cells.TryGetValue(column, out var c) ? c : null;
        public IEnumerator<GridEXCell> GetEnumerator() => row.GridEX.RootTable.Columns.Select(c => this[c]).GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class GridEXRow
    {
        readonly Dictionary<GridEXColumn, object> own = new Dictionary<GridEXColumn, object>();
        internal readonly object item;
        bool isChecked;

        internal GridEXRow(GridEX grid, object item) { GridEX = grid; this.item = item; Cells = new GridEXCellCollection(this); }

        public GridEX GridEX { get; }
        /// <summary>The bound list item (a DataRowView for a table); Nothing for an unbound row.</summary>
        public object DataRow => item;
        public GridEXCellCollection Cells { get; }
        public RowType RowType { get; internal set; }
        public GridEXFormatStyle RowStyle { get; set; }
        public int Position => GridEX.PositionOf(this);
        public int RowIndex => Position;
        public bool Selected { get => GridEX.IsSelected(this); set => GridEX.Select(this, value); }

        public bool IsChecked
        {
            get => isChecked;
            set
            {
                if (value == isChecked) return;
                var e = new RowCheckStateChangingEventArgs(this, value ? RowCheckState.Checked : RowCheckState.Unchecked);
                GridEX.RaiseRowCheckStateChanging(e);
                if (!e.Cancel) isChecked = value;
            }
        }

        // a DataRowView (of the root table or of a child table) is read by column name
        DataColumn Field(GridEXColumn column) => (item as DataRowView)?.Row.Table.Columns[column.Key];

        internal object GetValue(GridEXColumn column)
        {
            var f = Field(column);
            if (f != null) return ((DataRowView)item)[f.Ordinal];
            if (column.prop != null && item != null && !(item is DataRowView)) return column.prop.GetValue(item);
            return own.TryGetValue(column, out var v) ? v : null;
        }

        internal void SetValue(GridEXColumn column, object value)
        {
            var f = Field(column);
            if (f != null || (column.prop != null && item != null && !(item is DataRowView)))
            {
                Type t = f?.DataType ?? column.DataType;
                if (value == null || value is DBNull || (value is string s && s.Length == 0 && t != typeof(string)))
                    value = f != null ? DBNull.Value : null;
                else if (t != null && !t.IsInstanceOfType(value))
                    value = t == typeof(Guid) ? new Guid(value.ToString()) : t.IsEnum ? Enum.Parse(t, value.ToString()) : Convert.ChangeType(value, t);
                if (f != null) ((DataRowView)item)[f.Ordinal] = value; else column.prop.SetValue(item, value);
            }
            else
            {
                own[column] = value;
                if (column.DataType == null && value != null && !(value is DBNull)) { column.DataType = value.GetType(); if (column.IsCheckBox) GridEX.RebuildColumn(column); }
            }
            GridEX.InvalidateRow(this);
        }

        public void BeginEdit() { if (item is IEditableObject e) e.BeginEdit(); }
        public void EndEdit() { if (item is IEditableObject e) e.EndEdit(); GridEX.InvalidateRow(this); }
        public bool Delete() => GridEX.DeleteRow(this);

        /// <summary>The rows of the first relation under this row's data row.</summary>
        public GridEXRow[] GetChildRecords()
        {
            if (!(item is DataRowView drv) || drv.Row.Table.ChildRelations.Count == 0) return new GridEXRow[0];
            return drv.CreateChildView(drv.Row.Table.ChildRelations[0]).Cast<DataRowView>().Select(r => GridEX.ChildRow(r)).ToArray();
        }
        public GridEXRow[] GetChildRows() => GetChildRecords();
    }

    public class GridEXSelectedItem
    {
        readonly GridEXRow row;
        internal GridEXSelectedItem(GridEXRow row) { this.row = row; }
        public GridEXRow GetRow() => row;
        public RowType RowType => row.RowType;
        public int Position => row.Position;
    }

    public class GridEXSelectedItemCollection : IEnumerable<GridEXSelectedItem>
    {
        readonly GridEX grid;
        internal GridEXSelectedItemCollection(GridEX grid) { this.grid = grid; }
        List<GridEXSelectedItem> Items => grid.SelectedRows().Select(r => new GridEXSelectedItem(r)).ToList();
        public int Count => Items.Count;
        public GridEXSelectedItem this[int index] => Items[index];
        public void Clear() => grid.ClearSelection();
        public void Add(int position) => grid.Select(grid.GetRow(position), true);
        public IEnumerator<GridEXSelectedItem> GetEnumerator() => Items.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class GridEXDropDownCollection
    {
        readonly Dictionary<string, GridEX> items = new Dictionary<string, GridEX>(StringComparer.OrdinalIgnoreCase);
        /// <summary>The drop-down list of that name: a grid holding the list's data.</summary>
        public GridEX this[string key] => items.TryGetValue(key, out var g) ? g : items[key] = new GridEX();
    }

    public class ColumnActionEventArgs : EventArgs
    {
        public ColumnActionEventArgs(GridEXColumn column) { Column = column; }
        public GridEXColumn Column { get; }
    }

    public class EditingCellEventArgs : CancelEventArgs
    {
        public EditingCellEventArgs(GridEXColumn column) { Column = column; }
        public GridEXColumn Column { get; }
    }

    public class RowLoadEventArgs : EventArgs
    {
        public RowLoadEventArgs(GridEXRow row) { Row = row; }
        public GridEXRow Row { get; }
    }

    public class RowActionEventArgs : EventArgs
    {
        public RowActionEventArgs(GridEXRow row) { Row = row; }
        public GridEXRow Row { get; }
    }

    public class GetNewRowEventArgs : EventArgs { }

    public class RowCheckStateChangingEventArgs : CancelEventArgs
    {
        public RowCheckStateChangingEventArgs(GridEXRow row, RowCheckState state) { Row = row; CheckState = state; }
        public GridEXRow Row { get; }
        public RowCheckState CheckState { get; }
        public CheckStateChangeType ChangeType => CheckStateChangeType.Row;
    }
}
