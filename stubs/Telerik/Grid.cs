// Part of the stand-in for the Telerik.WinControls UI suite (see Core.cs): the grid, shown through
// a Windows Forms DataGridView with group header lines.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    /// <summary>
    /// Imitates the suite's grid by copying its columns and rows into a Windows Forms DataGridView.
    /// Adding columns, rows or group expressions, or changing ReadOnly, ShowColumnHeaders or the
    /// group-header handler, makes RadGridView.Rebuild clear the view and add everything again,
    /// with rows grouped recursively under bold read-only header lines. Column header, width and
    /// visibility changes update the shown column in place. A building flag holds off nested
    /// rebuilds while a DataSource is copied. Values the user types are written back to the row
    /// objects through each shown row's Tag.
    /// </summary>
    public enum GridExpandAnimationType
    {
        None,
        Fade,
        Slide
    }

    public enum PinnedRowPosition
    {
        Top,
        Bottom
    }

    public enum GridViewAutoSizeColumnsMode
    {
        None,
        Fill
    }

    public class GridViewColumn
    {
        private string headerText;
        private int width = 100;
        private bool isVisible = true;

        public GridViewColumn()
        {
        }

        public GridViewColumn(string uniqueName)
        {
            UniqueName = uniqueName;
            headerText = uniqueName;
        }

        internal RadGridView Owner { get; set; }

        public string UniqueName { get; set; }
        public string FieldAlias { get; set; }
        /// <summary>
        /// Kept as state only: nothing here caps the shown column's width, unlike the library's
        /// column.
        /// </summary>
        public int MaxWidth { get; set; }

        public string HeaderText
        {
            get { return headerText; }
            set { headerText = value; Changed(); }
        }

        public int Width
        {
            get { return width; }
            set { width = value; Changed(); }
        }

        public bool IsVisible
        {
            get { return isVisible; }
            set { isVisible = value; Changed(); }
        }

        private void Changed()
        {
            if (Owner != null)
            {
                Owner.ShowColumn(this);
            }
        }
    }

    public class GridViewTextBoxColumn : GridViewColumn
    {
        public GridViewTextBoxColumn()
        {
        }

        public GridViewTextBoxColumn(string uniqueName) : base(uniqueName)
        {
        }
    }

    public class GridViewImageColumn : GridViewColumn
    {
        /// <summary>
        /// Rebuild shows this as a text column like every other, unlike the library, which draws
        /// the cell value as an image.
        /// </summary>
        public GridViewImageColumn(string uniqueName) : base(uniqueName)
        {
        }
    }

    public class GridViewColumnCollection : IEnumerable<GridViewColumn>
    {
        private readonly List<GridViewColumn> list = new List<GridViewColumn>();
        private readonly RadGridView owner;

        internal GridViewColumnCollection(RadGridView owner)
        {
            this.owner = owner;
        }

        public int Count
        {
            get { return list.Count; }
        }

        public GridViewColumn this[int index]
        {
            get { return list[index]; }
        }

        /// <summary>The column with this unique name, or null when there is none.</summary>
        public GridViewColumn this[string name]
        {
            get { return list.FirstOrDefault(c => c.UniqueName == name); }
        }

        public void Add(GridViewColumn column)
        {
            list.Add(column);
            column.Owner = owner;
            owner.Rebuild();
        }

        internal int IndexOf(GridViewColumn column)
        {
            return list.IndexOf(column);
        }

        public IEnumerator<GridViewColumn> GetEnumerator()
        {
            return list.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return list.GetEnumerator();
        }
    }

    /// <summary>"Field GroupBy Field": groups the rows by the values of that column.</summary>
    public class GridGroupByExpression
    {
        public GridGroupByExpression(string expression)
        {
            // Only the first word is kept, so any alias or format in the expression is dropped;
            // the library parses the whole expression.
            Field = expression.Trim().Split(' ')[0];
        }

        internal string Field { get; private set; }
    }

    public class GridGroupByExpressionCollection
    {
        private readonly List<GridGroupByExpression> list = new List<GridGroupByExpression>();
        private readonly RadGridView owner;

        internal GridGroupByExpressionCollection(RadGridView owner)
        {
            this.owner = owner;
        }

        internal IList<GridGroupByExpression> List
        {
            get { return list; }
        }

        public void Add(GridGroupByExpression expression)
        {
            list.Add(expression);
            owner.Rebuild();
        }
    }

    public class GridViewTemplate : ISupportInitialize
    {
        private readonly RadGridView owner;
        private bool showColumnHeaders = true;

        internal GridViewTemplate(RadGridView owner)
        {
            this.owner = owner;
            Columns = new GridViewColumnCollection(owner);
            GroupByExpressions = new GridGroupByExpressionCollection(owner);
        }

        public GridViewColumnCollection Columns { get; private set; }
        public GridGroupByExpressionCollection GroupByExpressions { get; private set; }
        public PinnedRowPosition AddNewRowPosition { get; set; }
        /// <summary>
        /// Kept as state only. Fill does not stretch the columns to the grid's width here. Rebuild
        /// makes every column NotSortable whatever EnableSorting says, whereas the library sorts on
        /// a header click when sorting is enabled.
        /// </summary>
        public GridViewAutoSizeColumnsMode AutoSizeColumnsMode { get; set; }
        public bool EnableGrouping { get; set; }
        public bool EnableSorting { get; set; }

        public bool ShowColumnHeaders
        {
            get { return showColumnHeaders; }
            set { showColumnHeaders = value; owner.Rebuild(); }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    public class GridViewCellInfo
    {
        private readonly GridViewDataRowInfo row;
        private readonly GridViewColumn column;

        internal GridViewCellInfo(GridViewDataRowInfo row, GridViewColumn column)
        {
            this.row = row;
            this.column = column;
        }

        public object Value
        {
            get
            {
                object value;
                return column != null && row.Values.TryGetValue(column, out value) ? value : null;
            }
            set { row.Values[column] = value; }
        }
    }

    public class GridViewCellInfoCollection
    {
        private readonly GridViewDataRowInfo row;

        internal GridViewCellInfoCollection(GridViewDataRowInfo row)
        {
            this.row = row;
        }

        public GridViewCellInfo this[int index]
        {
            get { return new GridViewCellInfo(row, row.Owner.Columns[index]); }
        }

        public GridViewCellInfo this[string name]
        {
            get { return new GridViewCellInfo(row, row.Owner.Columns[name]); }
        }
    }

    /// <summary>A data row: its cell values are kept per column.</summary>
    public class GridViewDataRowInfo
    {
        internal GridViewDataRowInfo(RadGridView owner)
        {
            Owner = owner;
            Values = new Dictionary<GridViewColumn, object>();
            Cells = new GridViewCellInfoCollection(this);
        }

        internal RadGridView Owner { get; private set; }
        internal Dictionary<GridViewColumn, object> Values { get; private set; }

        public GridViewCellInfoCollection Cells { get; private set; }

        public void Delete()
        {
            Owner.Rows.Remove(this);
        }
    }

    public class GridViewRowCollection : IEnumerable<GridViewDataRowInfo>
    {
        private readonly List<GridViewDataRowInfo> list = new List<GridViewDataRowInfo>();
        private readonly RadGridView owner;

        internal GridViewRowCollection(RadGridView owner)
        {
            this.owner = owner;
        }

        public int Count
        {
            get { return list.Count; }
        }

        public GridViewDataRowInfo this[int index]
        {
            get { return list[index]; }
        }

        /// <summary>Adds a row whose cells take the values in column order.</summary>
        public GridViewDataRowInfo Add(params object[] values)
        {
            GridViewDataRowInfo row = NewRow(values);
            owner.Rebuild();
            return row;
        }

        internal GridViewDataRowInfo NewRow(object[] values)
        {
            GridViewDataRowInfo row = new GridViewDataRowInfo(owner);
            for (int i = 0; i < values.Length && i < owner.Columns.Count; i++)
            {
                row.Values[owner.Columns[i]] = values[i];
            }
            list.Add(row);
            return row;
        }

        internal void Remove(GridViewDataRowInfo row, bool show = true)
        {
            list.Remove(row);
            if (show)
            {
                owner.Rebuild();
            }
        }

        public IEnumerator<GridViewDataRowInfo> GetEnumerator()
        {
            return list.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return list.GetEnumerator();
        }
    }

    public class DataGroup
    {
        internal DataGroup(int rowCount)
        {
            RowCount = rowCount;
        }

        public int RowCount { get; private set; }
    }

    public class GroupSummaryEvaluationEventArgs : EventArgs
    {
        internal GroupSummaryEvaluationEventArgs(object value, DataGroup group)
        {
            Value = value;
            Group = group;
            FormatString = Convert.ToString(value);
        }

        public object Value { get; private set; }
        public DataGroup Group { get; private set; }

        /// <summary>The text of the group's header line.</summary>
        public string FormatString { get; set; }
    }

    public delegate void GroupSummaryEvaluationEventHandler(object sender, GroupSummaryEvaluationEventArgs e);

    /// <summary>
    /// A grid of rows and columns. Rows are grouped by the template's group expressions, each
    /// group under a header line. Rows are selected whole; a double-click on a row raises
    /// DoubleClick. Unless ReadOnly, cells can be edited, rows deleted, and a row added on the
    /// new-row line at the bottom.
    /// </summary>
    public class RadGridView : RadControl
    {
        private readonly DataGridView view = new DataGridView();
        private readonly GridViewTemplate template;
        private readonly GridViewRowCollection rows;
        private GroupSummaryEvaluationEventHandler groupSumaryEvaluate;
        private bool readOnly;
        private bool building;

        public RadGridView()
        {
            template = new GridViewTemplate(this);
            rows = new GridViewRowCollection(this);
            view.Dock = DockStyle.Fill;
            view.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            view.RowHeadersVisible = false;
            view.MultiSelect = false;
            view.CellDoubleClick += delegate(object sender, DataGridViewCellEventArgs e)
            {
                if (e.RowIndex >= 0)
                {
                    OnDoubleClick(EventArgs.Empty);
                }
            };
            view.CellValueChanged += delegate(object sender, DataGridViewCellEventArgs e) { KeepEdits(e.RowIndex); };
            view.RowValidated += delegate(object sender, DataGridViewCellEventArgs e) { KeepEdits(e.RowIndex); };
            // Mono raises neither event above for a row whose only edit was typed into the new row;
            // the row above the next new row holds it.
            view.UserAddedRow += delegate(object sender, DataGridViewRowEventArgs e) { KeepEdits(e.Row.Index - 1); };
            view.UserDeletingRow += delegate(object sender, DataGridViewRowCancelEventArgs e)
            {
                GridViewDataRowInfo row = e.Row.Tag as GridViewDataRowInfo;
                if (row != null)
                {
                    rows.Remove(row, false);
                }
            };
            Controls.Add(view);
            Rebuild();
        }

        public event EventHandler Initialized;

        /// <summary>Raised for each group header line; the handler may change e.FormatString.</summary>
        public event GroupSummaryEvaluationEventHandler GroupSumaryEvaluate
        {
            add
            {
                groupSumaryEvaluate += value;
                Rebuild();
            }
            remove
            {
                groupSumaryEvaluate -= value;
                Rebuild();
            }
        }

        public GridViewTemplate MasterGridViewTemplate
        {
            get { return template; }
        }

        public GridViewColumnCollection Columns
        {
            get { return template.Columns; }
        }

        public GridViewRowCollection Rows
        {
            get { return rows; }
        }

        /// <summary>The data rows selected, in the order shown.</summary>
        public List<GridViewDataRowInfo> SelectedRows
        {
            get
            {
                return view.Rows.Cast<DataGridViewRow>().Where(r => r.Selected && r.Tag is GridViewDataRowInfo)
                    .Select(r => (GridViewDataRowInfo)r.Tag).ToList();
            }
        }

        /// <summary>A DataTable: a column per table column after those there already, a row per table row.</summary>
        public object DataSource
        {
            // Only a DataTable is accepted here, since other values fail the cast. Its values are
            // copied once, so later changes to the table are not shown; the library binds to the
            // source and follows it.
            set
            {
                DataTable table = (DataTable)value;
                building = true;
                foreach (DataColumn column in table.Columns)
                {
                    Columns.Add(new GridViewTextBoxColumn(column.ColumnName));
                }
                foreach (DataRow row in table.Rows)
                {
                    GridViewDataRowInfo info = rows.NewRow(new object[0]);
                    foreach (DataColumn column in table.Columns)
                    {
                        info.Values[Columns[column.ColumnName]] = row[column];
                    }
                }
                building = false;
                Rebuild();
            }
        }

        public bool ReadOnly
        {
            get { return readOnly; }
            set { readOnly = value; Rebuild(); }
        }

        public bool MultiSelect
        {
            get { return view.MultiSelect; }
            set { view.MultiSelect = value; }
        }

        /// <summary>
        /// Kept as state only: no filter row or group panel appears, unlike the library's grid.
        /// </summary>
        public bool EnableFiltering { get; set; }
        public bool ShowGroupPanel { get; set; }
        public GridExpandAnimationType GroupExpandAnimationType { get; set; }

        public override void EndInit()
        {
            if (Initialized != null)
            {
                Initialized(this, EventArgs.Empty);
            }
        }

        internal void ShowColumn(GridViewColumn column)
        {
            if (!building && view.Columns.Contains(column.UniqueName))
            {
                DataGridViewColumn shown = view.Columns[column.UniqueName];
                shown.HeaderText = column.HeaderText;
                shown.Width = Math.Max(column.Width, 2);
                shown.Visible = column.IsVisible;
            }
        }

        /// <summary>Shows the columns and rows anew, grouped under their header lines.</summary>
        internal void Rebuild()
        {
            if (building)
            {
                return;
            }
            building = true;
            view.Rows.Clear();
            view.Columns.Clear();
            foreach (GridViewColumn column in Columns)
            {
                DataGridViewTextBoxColumn shown = new DataGridViewTextBoxColumn();
                shown.Name = column.UniqueName;
                shown.HeaderText = column.HeaderText;
                shown.Width = Math.Max(column.Width, 2);
                shown.Visible = column.IsVisible;
                shown.SortMode = DataGridViewColumnSortMode.NotSortable;
                view.Columns.Add(shown);
            }
            view.ColumnHeadersVisible = template.ShowColumnHeaders;
            view.ReadOnly = readOnly;
            view.AllowUserToAddRows = !readOnly && Columns.Count > 0;
            view.AllowUserToDeleteRows = !readOnly;
            if (Columns.Count > 0)
            {
                ShowRows(rows.ToList(), 0);
            }
            building = false;
        }

        private void ShowRows(List<GridViewDataRowInfo> list, int level)
        {
            IList<GridGroupByExpression> groupBy = template.GroupByExpressions.List;
            GridViewColumn field = level < groupBy.Count ? Columns[groupBy[level].Field] : null;
            if (field == null)
            {
                foreach (GridViewDataRowInfo row in list)
                {
                    int index = view.Rows.Add(Columns.Select(c => new GridViewCellInfo(row, c).Value).ToArray());
                    view.Rows[index].Tag = row;
                }
                return;
            }
            foreach (var group in list.GroupBy(r => Convert.ToString(new GridViewCellInfo(r, field).Value)).OrderBy(g => g.Key, StringComparer.CurrentCulture))
            {
                List<GridViewDataRowInfo> members = group.ToList();
                GroupSummaryEvaluationEventArgs e = new GroupSummaryEvaluationEventArgs(new GridViewCellInfo(members[0], field).Value, new DataGroup(members.Count));
                if (groupSumaryEvaluate != null)
                {
                    groupSumaryEvaluate(this, e);
                }
                object[] header = new object[Columns.Count];
                GridViewColumn first = Columns.FirstOrDefault(c => c.IsVisible) ?? field;
                header[Columns.IndexOf(first)] = new string(' ', level * 4) + e.FormatString;
                int index = view.Rows.Add(header);
                view.Rows[index].ReadOnly = true;
                view.Rows[index].DefaultCellStyle.BackColor = SystemColors.ControlLight;
                view.Rows[index].DefaultCellStyle.Font = new Font(Font, FontStyle.Bold);
                ShowRows(members, level + 1);
            }
        }

        /// <summary>Keeps the values of a row the user edited or added.</summary>
        private void KeepEdits(int index)
        {
            if (building || readOnly || index < 0 || index >= view.Rows.Count || view.Rows[index].IsNewRow)
            {
                return;
            }
            DataGridViewRow shown = view.Rows[index];
            GridViewDataRowInfo row = shown.Tag as GridViewDataRowInfo;
            if (row == null)
            {
                if (shown.Cells.Cast<DataGridViewCell>().All(c => c.Value == null))
                {
                    return;
                }
                row = rows.NewRow(new object[0]);
                shown.Tag = row;
            }
            for (int i = 0; i < Columns.Count; i++)
            {
                row.Values[Columns[i]] = shown.Cells[i].Value;
            }
        }
    }
}
