// Stand-in for DevExpress.XtraGrid (GridControl, GridView, GridColumn), written from the callers in this tree,
// on a plain Windows Forms DataGridView.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Xml;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid
{
    /// <summary>
    /// A grid: shows DataSource through its main view's columns in a DataGridView, with a group
    /// panel caption above, an auto filter row and a summary footer.
    /// </summary>
    public partial class GridControl : UserControl, ISupportInitialize
    {
        public const int InvalidRowHandle = int.MinValue;
        internal readonly DataGridView Grid;
        internal readonly Label GroupPanel;
        internal readonly Label Footer;
        internal readonly FlowLayoutPanel FilterRow;
        private readonly ViewCollection views;
        private readonly RepositoryItemCollection repositoryItems = new RepositoryItemCollection();
        private readonly DevExpress.LookAndFeel.UserLookAndFeel lookAndFeel = new DevExpress.LookAndFeel.UserLookAndFeel();
        private BaseView mainView;
        private BaseView defaultView;
        private object dataSource;
        private object bindable;
        private string dataMember = "";
        private int initCount;

        public GridControl()
        {
            views = new ViewCollection(this);
            Grid = new DataGridView();
            Grid.Dock = DockStyle.Fill;
            Grid.AutoGenerateColumns = false;
            Grid.AllowUserToAddRows = false;
            Grid.AllowUserToDeleteRows = false;
            Grid.RowHeadersWidth = 24;
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            Grid.MultiSelect = false;
            Grid.DataError += (s, e) => { e.ThrowException = false; };
            Grid.CurrentCellChanged += (s, e) => { GridView v = mainView as GridView; if (v != null) v.RaiseFocusedRowChanged(); };
            Grid.DataBindingComplete += (s, e) => { GridView v = mainView as GridView; if (v != null) v.UpdateFooter(); };
            Grid.DoubleClick += (s, e) => { e = AtGridControl(e); OnDoubleClick(e); GridView v = mainView as GridView; if (v != null) v.RaiseDoubleClick(e); };
            Grid.Click += (s, e) => { OnClick(e); GridView v = mainView as GridView; if (v != null) v.RaiseClick(e); };
            Grid.CellFormatting += (s, e) => { GridView v = mainView as GridView; if (v != null) v.FormatCell(e); };
            Grid.KeyDown += (s, e) => { OnKeyDown(e); if (mainView != null) mainView.RaiseKeyDown(e); };
            Grid.MouseUp += (s, e) => OnMouseUp(e);
            FilterRow = new FlowLayoutPanel { Dock = DockStyle.Top, Height = 26, Visible = false, WrapContents = false };
            GroupPanel = new Label { Dock = DockStyle.Top, Height = 22, Visible = true, TextAlign = ContentAlignment.MiddleCenter, BackColor = SystemColors.ControlDark };
            Footer = new Label { Dock = DockStyle.Bottom, Height = 22, Visible = false, TextAlign = ContentAlignment.MiddleRight };
            Controls.Add(Grid);
            Controls.Add(FilterRow);
            Controls.Add(GroupPanel);
            Controls.Add(Footer);
            defaultView = new GridView();
            defaultView.Name = "gridView1";
            MainView = defaultView;
        }

        // A mouse event of the DataGridView, moved to this control's coordinates as DevExpress gives them.
        private EventArgs AtGridControl(EventArgs e)
        {
            MouseEventArgs m = e as MouseEventArgs;
            return m == null ? e : new MouseEventArgs(m.Button, m.Clicks, m.X + Grid.Left, m.Y + Grid.Top, m.Delta);
        }

        protected override void OnContextMenuStripChanged(EventArgs e)
        {
            base.OnContextMenuStripChanged(e);
            Grid.ContextMenuStrip = ContextMenuStrip;
        }

        public BaseView MainView
        {
            get { return mainView; }
            set
            {
                if (value == mainView) return;
                if (mainView != null && mainView == defaultView && value != null) views.Remove(defaultView);
                mainView = value;
                if (value != null)
                {
                    if (!views.Contains(value)) views.Add(value);
                    value.GridControl = this;
                    value.Refresh();
                }
            }
        }

        public BaseView DefaultView { get { return mainView; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public ViewCollection ViewCollection { get { return views; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItemCollection RepositoryItems { get { return repositoryItems; } }

        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }

        public Utils.ToolTipController ToolTipController { get; set; }
        public object MenuManager { get; set; }

        [AttributeProvider(typeof(IListSource))]
        public object DataSource
        {
            get { return dataSource; }
            set
            {
                dataSource = value;
                bindable = MakeBindable(value);
                if (mainView != null) mainView.OnDataSourceChanged();
                OnDataSourceChanged(EventArgs.Empty);
            }
        }

        public event EventHandler DataSourceChanged;
        protected virtual void OnDataSourceChanged(EventArgs e) { if (DataSourceChanged != null) DataSourceChanged(this, e); }

        public string DataMember
        {
            get { return dataMember; }
            set { dataMember = value ?? ""; if (mainView != null) mainView.OnDataSourceChanged(); }
        }

        /// <summary>What the DataGridView binds to: the source itself, or its rows copied into a list
        /// when it is only an IEnumerable.</summary>
        internal object BindableSource { get { return bindable; } }

        private static object MakeBindable(object s)
        {
            if (s == null || s is IList || s is IListSource || s is IBindingList) return s;
            IEnumerable en = s as IEnumerable;
            if (en != null) { ArrayList list = new ArrayList(); foreach (object o in en) list.Add(o); return list; }
            return s;
        }

        /// <summary>The rows as they stand in the grid, in the grid's order.</summary>
        internal IList List
        {
            get
            {
                CurrencyManager cm = ManagerOf(Grid.DataSource);
                if (cm != null) return cm.List;
                object s = BindableSource;
                if (s == null) return null;
                return ListBindingHelper.GetList(s, dataMember) as IList;
            }
        }

        /// <summary>The CurrencyManager the DataGridView binds to for this source, or null.</summary>
        internal CurrencyManager ManagerOf(object source)
        {
            return source == null || Grid.BindingContext == null ? null : Grid.BindingContext[source, Grid.DataMember] as CurrencyManager;
        }

        public void BeginInit() { initCount++; }
        public void EndInit() { if (initCount > 0) initCount--; if (initCount == 0 && mainView != null) mainView.Refresh(); }
        internal bool IsInitializing { get { return initCount > 0; } }

        public void BeginUpdate() { initCount++; }
        public void EndUpdate() { EndInit(); }
        public override void Refresh() { if (mainView != null) mainView.Refresh(); base.Refresh(); }

        /// <summary>Writes the rows the view shows, with its visible columns, as an Excel (XML
        /// spreadsheet) file.</summary>
        public void ExportToXls(string filePath)
        {
            GridView view = mainView as GridView;
            if (view == null) return;
            List<GridColumn> cols = view.VisibleColumns;
            StringBuilder sb = new StringBuilder();
            sb.AppendLine("<?xml version=\"1.0\" encoding=\"utf-8\"?>");
            sb.AppendLine("<?mso-application progid=\"Excel.Sheet\"?>");
            sb.AppendLine("<Workbook xmlns=\"urn:schemas-microsoft-com:office:spreadsheet\" xmlns:ss=\"urn:schemas-microsoft-com:office:spreadsheet\">");
            sb.AppendLine(" <Worksheet ss:Name=\"" + Esc(string.IsNullOrEmpty(view.Name) ? "Sheet1" : view.Name) + "\">");
            sb.AppendLine("  <Table>");
            sb.Append("   <Row>");
            foreach (GridColumn c in cols) sb.Append("<Cell><Data ss:Type=\"String\">" + Esc(c.GetCaption()) + "</Data></Cell>");
            sb.AppendLine("</Row>");
            for (int h = 0; h < view.RowCount; h++)
            {
                sb.Append("   <Row>");
                foreach (GridColumn c in cols)
                {
                    object v = view.GetRowCellValue(h, c);
                    bool num = c.ColumnEdit == null && v != null && (v is int || v is long || v is short || v is decimal || v is double || v is float || v is byte);
                    string text = num ? Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture) : view.GetRowCellDisplayText(h, c);
                    sb.Append("<Cell><Data ss:Type=\"" + (num ? "Number" : "String") + "\">" + Esc(text) + "</Data></Cell>");
                }
                sb.AppendLine("</Row>");
            }
            sb.AppendLine("  </Table>");
            sb.AppendLine(" </Worksheet>");
            sb.AppendLine("</Workbook>");
            File.WriteAllText(filePath, sb.ToString(), Encoding.UTF8);
        }

        private static string Esc(string s) { return System.Security.SecurityElement.Escape(s ?? ""); }

        /// <summary>Opens a print preview of the view's rows: the pages drawn as images in a window
        /// with a print button (drawn here, so it opens without an installed printer).</summary>
        public void ShowPrintPreview()
        {
            using (GridPrintDocument doc = CreatePrintDocument())
            using (Form preview = new Form())
            {
                preview.Name = "PrintPreview";
                preview.Text = "Print Preview";
                preview.Size = new Size(700, 800);
                preview.StartPosition = FormStartPosition.CenterParent;
                FlowLayoutPanel pages = new FlowLayoutPanel { Name = "Pages", Dock = DockStyle.Fill, AutoScroll = true, FlowDirection = FlowDirection.TopDown, WrapContents = false };
                Button print = new Button { Name = "Print", Text = "Print", Dock = DockStyle.Top };
                print.Click += (s, e) => { try { using (PrintDialog d = new PrintDialog { Document = doc }) if (d.ShowDialog(preview) == DialogResult.OK) doc.Print(); } catch (Exception ex) { MessageBox.Show(preview, ex.Message); } };
                preview.Controls.Add(pages);
                preview.Controls.Add(print);
                foreach (Bitmap page in RenderPages(doc)) pages.Controls.Add(new PictureBox { Image = page, SizeMode = PictureBoxSizeMode.AutoSize, BorderStyle = BorderStyle.FixedSingle });
                preview.ShowDialog(FindForm());
                foreach (Control c in pages.Controls) { PictureBox p = c as PictureBox; if (p != null && p.Image != null) p.Image.Dispose(); }
            }
        }

        /// <summary>Draws the document's pages on A4-sized bitmaps (at 100 dpi, as printing does).</summary>
        private static List<Bitmap> RenderPages(GridPrintDocument doc)
        {
            List<Bitmap> result = new List<Bitmap>();
            Rectangle page = new Rectangle(0, 0, 827, 1169);
            Rectangle margins = new Rectangle(50, 50, 727, 1069);
            PrintEventArgs pe = new PrintEventArgs();
            doc.Begin(pe);
            bool more = true;
            while (more && result.Count < 500)
            {
                Bitmap bmp = new Bitmap(page.Width, page.Height);
                using (Graphics g = Graphics.FromImage(bmp))
                {
                    g.Clear(Color.White);
                    g.PageUnit = GraphicsUnit.Display;
                    PrintPageEventArgs e = new PrintPageEventArgs(g, margins, page, null);
                    doc.Page(e);
                    more = e.HasMorePages && !e.Cancel;
                }
                result.Add(bmp);
            }
            return result;
        }

        public void Print()
        {
            using (PrintDocument doc = CreatePrintDocument()) doc.Print();
        }

        internal GridPrintDocument CreatePrintDocument()
        {
            GridView view = mainView as GridView;
            GridPrintDocument doc = new GridPrintDocument();
            int next = 0;
            doc.BeginPrint += (s, e) => next = 0;
            doc.PrintPage += (s, e) =>
            {
                if (view == null) return;
                List<GridColumn> cols = view.VisibleColumns;
                Font f = Font;
                Rectangle m = e.MarginBounds;
                int total = Math.Max(1, cols.Sum(c => c.Width));
                float scale = view.OptionsPrint.AutoWidth ? (float)m.Width / total : 1f;
                float lineH = f.GetHeight(e.Graphics) + 4;
                float y = m.Top;
                StringFormat sf = new StringFormat { Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap };
                Action<Func<GridColumn, string>, Font> line = (text, font) =>
                {
                    float x = m.Left;
                    foreach (GridColumn c in cols)
                    {
                        float w = c.Width * scale;
                        e.Graphics.DrawRectangle(Pens.Gray, x, y, w, lineH);
                        e.Graphics.DrawString(text(c), font, Brushes.Black, new RectangleF(x + 2, y + 2, w - 4, lineH - 2), sf);
                        x += w;
                    }
                    y += lineH;
                };
                using (Font bold = new Font(f, FontStyle.Bold)) line(c => c.GetCaption(), bold);
                while (next < view.RowCount && y + lineH <= m.Bottom)
                {
                    int h = next++;
                    line(c => view.GetRowCellDisplayText(h, c), f);
                }
                e.HasMorePages = next < view.RowCount;
            };
            return doc;
        }

        protected override void Dispose(bool disposing)
        {
            base.Dispose(disposing);
        }
    }

    /// <summary>A print document whose pages can also be drawn on a bitmap for the preview.</summary>
    internal class GridPrintDocument : PrintDocument
    {
        internal void Begin(PrintEventArgs e) { OnBeginPrint(e); }
        internal void Page(PrintPageEventArgs e) { OnPrintPage(e); }
    }

    public partial class ViewCollection : CollectionBase
    {
        private readonly GridControl owner;
        public ViewCollection(GridControl owner) { this.owner = owner; }
        public BaseView this[int index] { get { return (BaseView)List[index]; } }
        public void Add(BaseView view) { if (!List.Contains(view)) { List.Add(view); view.GridControl = owner; } }
        public void AddRange(BaseView[] views) { foreach (BaseView v in views) Add(v); }
        public bool Contains(BaseView view) { return List.Contains(view); }
        public void Remove(BaseView view) { if (List.Contains(view)) List.Remove(view); }
    }

    public enum FormatConditionEnum { None, Equal, NotEqual, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, Expression }

    /// <summary>Colours rows or cells whose value meets the condition.</summary>
    public partial class StyleFormatCondition
    {
        private readonly AppearanceObject appearance = new AppearanceObject();
        public StyleFormatCondition() { }
        public StyleFormatCondition(FormatConditionEnum condition, GridColumn column, object tag, object val1)
        { Condition = condition; Column = column; Tag = tag; Value1 = val1; }
        public AppearanceObject Appearance { get { return appearance; } }
        public bool ApplyToRow { get; set; }
        public GridColumn Column { get; set; }
        public FormatConditionEnum Condition { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public object Tag { get; set; }
        public string Expression { get; set; }

        internal bool Matches(object value)
        {
            int cmp;
            switch (Condition)
            {
                case FormatConditionEnum.Equal: return Equals(value, Value1) || (value != null && Value1 != null && value.ToString() == Value1.ToString());
                case FormatConditionEnum.NotEqual: return !(Equals(value, Value1) || (value != null && Value1 != null && value.ToString() == Value1.ToString()));
                case FormatConditionEnum.Greater: return TryCompare(value, Value1, out cmp) && cmp > 0;
                case FormatConditionEnum.GreaterOrEqual: return TryCompare(value, Value1, out cmp) && cmp >= 0;
                case FormatConditionEnum.Less: return TryCompare(value, Value1, out cmp) && cmp < 0;
                case FormatConditionEnum.LessOrEqual: return TryCompare(value, Value1, out cmp) && cmp <= 0;
                case FormatConditionEnum.Between: return TryCompare(value, Value1, out cmp) && cmp > 0 && TryCompare(value, Value2, out cmp) && cmp < 0;
                default: return false;
            }
        }

        private static bool TryCompare(object a, object b, out int result)
        {
            result = 0;
            if (a == null || b == null || a == DBNull.Value) return false;
            try { result = Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b)); return true; }
            catch { }
            IComparable ca = a as IComparable;
            if (ca == null) return false;
            try { result = ca.CompareTo(Convert.ChangeType(b, a.GetType())); return true; } catch { return false; }
        }
    }

    public partial class StyleFormatConditionCollection : CollectionBase
    {
        internal GridView View;
        public StyleFormatCondition this[int index] { get { return (StyleFormatCondition)List[index]; } }
        public int Add(StyleFormatCondition c) { int i = List.Add(c); if (View != null) View.Grid_Invalidate(); return i; }
        public void AddRange(StyleFormatCondition[] items) { foreach (StyleFormatCondition c in items) List.Add(c); if (View != null) View.Grid_Invalidate(); }
    }

    public partial class GridSummaryItem
    {
        public GridSummaryItem() { DisplayFormat = ""; FieldName = ""; SummaryType = Data.SummaryItemType.None; }
        public string DisplayFormat { get; set; }
        public string FieldName { get; set; }
        public Data.SummaryItemType SummaryType { get; set; }
        public object Tag { get; set; }
    }

    public partial class GridColumnSummaryItem : GridSummaryItem { }
}

namespace DevExpress.XtraGrid.Columns
{
    public enum AutoFilterCondition { Default, Like, Equals, Contains }
    public enum FixedStyle { None, Left, Right }

    public partial class OptionsColumn
    {
        public OptionsColumn() { AllowEdit = true; AllowFocus = true; AllowSort = DefaultBoolean.Default; AllowMove = true; AllowSize = true; ShowInCustomizationForm = true; }
        public bool AllowEdit { get; set; }
        public bool AllowFocus { get; set; }
        public bool AllowMove { get; set; }
        public bool AllowSize { get; set; }
        public bool ReadOnly { get; set; }
        public bool ShowInCustomizationForm { get; set; }
        public DefaultBoolean AllowSort { get; set; }
        public DefaultBoolean AllowGroup { get; set; }
    }

    public partial class OptionsColumnFilter
    {
        public OptionsColumnFilter() { AllowFilter = true; AllowAutoFilter = true; }
        public AutoFilterCondition AutoFilterCondition { get; set; }
        public bool AllowFilter { get; set; }
        public bool AllowAutoFilter { get; set; }
    }

    /// <summary>A column of a GridView: the field it shows, under which caption, where and how wide.</summary>
    public partial class GridColumn : Component
    {
        private readonly AppearanceObject appearanceCell = new AppearanceObject();
        private readonly AppearanceObject appearanceHeader = new AppearanceObject();
        private readonly OptionsColumn optionsColumn = new OptionsColumn();
        private readonly OptionsColumnFilter optionsFilter = new OptionsColumnFilter();
        private readonly GridSummaryItem summaryItem = new GridColumnSummaryItem();
        private readonly FormatInfo displayFormat = new FormatInfo();
        private string fieldName = "", caption, name = "";
        private int visibleIndex = -1, width = 75;
        private RepositoryItem columnEdit;
        private FixedStyle fixedStyle;
        internal GridView View;
        internal string FilterText = "";

        public GridColumn() { }

        public string Name { get { return name; } set { name = value ?? ""; } }
        public string FieldName { get { return fieldName; } set { fieldName = value ?? ""; Changed(); } }
        public string Caption { get { return caption ?? ""; } set { caption = value; Changed(); } }
        public string ToolTip { get; set; }
        internal string GetCaption() { return string.IsNullOrEmpty(caption) ? fieldName : caption; }

        public bool Visible
        {
            get { return visibleIndex >= 0; }
            set
            {
                if (value == Visible) return;
                if (value) visibleIndex = View == null ? 0 : View.Columns.Cast<GridColumn>().Count(c => c.Visible);
                else visibleIndex = -1;
                Changed();
            }
        }

        public int VisibleIndex { get { return visibleIndex; } set { visibleIndex = value < 0 ? -1 : value; Changed(); } }
        public int Width { get { return width; } set { width = value; Changed(); } }
        public FixedStyle Fixed { get { return fixedStyle; } set { fixedStyle = value; Changed(); } }
        public RepositoryItem ColumnEdit { get { return columnEdit; } set { columnEdit = value; Changed(); } }
        public Type ColumnType { get; internal set; }
        public Data.ColumnSortOrder SortOrder { get; set; }
        public object Tag { get; set; }
        public AppearanceObject AppearanceCell { get { return appearanceCell; } }
        public AppearanceObject AppearanceHeader { get { return appearanceHeader; } }
        public OptionsColumn OptionsColumn { get { return optionsColumn; } }
        public OptionsColumnFilter OptionsFilter { get { return optionsFilter; } }
        public GridSummaryItem SummaryItem { get { return summaryItem; } }
        public FormatInfo DisplayFormat { get { return displayFormat; } }
        public string SummaryText { get { return View == null ? "" : View.GetSummaryText(this); } }
        public GridView Gridview { get { return View; } }

        public void BestFit() { if (View != null) View.BestFitColumns(); }

        private void Changed() { if (View != null) View.OnColumnsChanged(); }
        public override string ToString() { return GetCaption(); }
    }

    public partial class GridColumnCollection : CollectionBase, IEnumerable<GridColumn>
    {
        private readonly GridView view;
        public GridColumnCollection(GridView view) { this.view = view; }

        public GridColumn this[int index] { get { return (GridColumn)List[index]; } }
        public GridColumn this[string fieldName]
        {
            get
            {
                foreach (GridColumn c in List) if (string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)) return c;
                foreach (GridColumn c in List) if (c.Name == fieldName) return c;
                return null;
            }
        }
        public GridColumn ColumnByFieldName(string fieldName) { return this[fieldName]; }
        public GridColumn ColumnByName(string name) { foreach (GridColumn c in List) if (c.Name == name) return c; return null; }

        public int Add(GridColumn column) { return List.Add(column); }
        public GridColumn Add() { GridColumn c = new GridColumn(); Add(c); return c; }
        public void AddRange(GridColumn[] columns) { foreach (GridColumn c in columns) List.Add(c); }
        public GridColumn AddField(string fieldName) { GridColumn c = new GridColumn(); c.FieldName = fieldName; c.Name = "col" + fieldName; Add(c); return c; }
        public void Remove(GridColumn column) { List.Remove(column); }
        public int IndexOf(GridColumn column) { return List.IndexOf(column); }
        public bool Contains(GridColumn column) { return List.Contains(column); }

        protected override void OnInsertComplete(int index, object value) { ((GridColumn)value).View = view; view.OnColumnsChanged(); }
        protected override void OnRemoveComplete(int index, object value) { ((GridColumn)value).View = null; view.OnColumnsChanged(); }
        protected override void OnClearComplete() { view.OnColumnsChanged(); }
        IEnumerator<GridColumn> IEnumerable<GridColumn>.GetEnumerator() { foreach (GridColumn c in List) yield return c; }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    /// <summary>A view of a GridControl: its name, its layout file and its events.</summary>
    public abstract partial class BaseView : Component, ISupportInitialize
    {
        private GridControl gridControl;
        public string Name { get; set; }
        public object Tag { get; set; }
        public event KeyEventHandler KeyDown;
        public event EventHandler DataSourceChanged;

        public virtual GridControl GridControl
        {
            get { return gridControl; }
            set { gridControl = value; if (value != null && value.MainView == this) Refresh(); }
        }

        internal bool IsMain { get { return gridControl != null && gridControl.MainView == this; } }
        internal virtual void OnDataSourceChanged() { if (DataSourceChanged != null) DataSourceChanged(this, EventArgs.Empty); }
        internal void RaiseKeyDown(KeyEventArgs e) { if (KeyDown != null) KeyDown(this, e); }
        public virtual void Refresh() { }
        public virtual void RefreshData() { OnDataSourceChanged(); }
        public void BeginInit() { }
        public void EndInit() { Refresh(); }
        public void BeginUpdate() { }
        public void EndUpdate() { Refresh(); }

        protected internal abstract void WriteLayout(XmlWriter writer, bool full);
        protected internal abstract void ReadLayout(XmlDocument doc, bool full);

        public void SaveLayoutToXml(string xmlFile) { SaveLayoutToXml(xmlFile, null); }
        public void SaveLayoutToXml(string xmlFile, OptionsLayoutBase options)
        {
            using (FileStream fs = new FileStream(xmlFile, FileMode.Create, FileAccess.Write)) SaveLayoutToStream(fs, options);
        }
        public void SaveLayoutToStream(Stream stream) { SaveLayoutToStream(stream, null); }
        public void SaveLayoutToStream(Stream stream, OptionsLayoutBase options)
        {
            XmlWriterSettings s = new XmlWriterSettings { Indent = true, CloseOutput = false };
            using (XmlWriter w = XmlWriter.Create(stream, s)) WriteLayout(w, options != null && options.IsFull);
        }
        public void RestoreLayoutFromXml(string xmlFile) { RestoreLayoutFromXml(xmlFile, null); }
        public void RestoreLayoutFromXml(string xmlFile, OptionsLayoutBase options)
        {
            using (FileStream fs = new FileStream(xmlFile, FileMode.Open, FileAccess.Read)) RestoreLayoutFromStream(fs, options);
        }
        public void RestoreLayoutFromStream(Stream stream) { RestoreLayoutFromStream(stream, null); }
        public void RestoreLayoutFromStream(Stream stream, OptionsLayoutBase options)
        {
            XmlDocument doc = new XmlDocument();
            doc.Load(stream);
            ReadLayout(doc, options != null && options.IsFull);
        }
    }

    public delegate void FocusedRowChangedEventHandler(object sender, FocusedRowChangedEventArgs e);
    public partial class FocusedRowChangedEventArgs : EventArgs
    {
        public FocusedRowChangedEventArgs(int prev, int focused) { PrevFocusedRowHandle = prev; FocusedRowHandle = focused; }
        public int PrevFocusedRowHandle { get; private set; }
        public int FocusedRowHandle { get; private set; }
    }

}

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridViewAppearances
    {
        private readonly Dictionary<string, AppearanceObject> parts = new Dictionary<string, AppearanceObject>();
        private AppearanceObject Part(string n) { AppearanceObject a; if (!parts.TryGetValue(n, out a)) parts[n] = a = new AppearanceObject(); return a; }
        public AppearanceObject Row { get { return Part("Row"); } }
        public AppearanceObject HeaderPanel { get { return Part("HeaderPanel"); } }
        public AppearanceObject GroupPanel { get { return Part("GroupPanel"); } }
    }

    public partial class GridOptionsView
    {
        internal GridView View;
        private bool showGroupPanel = true, showAutoFilterRow, showFooter, columnAutoWidth = true, showIndicator = true;
        public bool ShowGroupPanel { get { return showGroupPanel; } set { showGroupPanel = value; Changed(); } }
        public bool ShowAutoFilterRow { get { return showAutoFilterRow; } set { showAutoFilterRow = value; Changed(); } }
        public bool ShowFooter { get { return showFooter; } set { showFooter = value; Changed(); } }
        public bool ColumnAutoWidth { get { return columnAutoWidth; } set { columnAutoWidth = value; Changed(); } }
        public bool ShowIndicator { get { return showIndicator; } set { showIndicator = value; Changed(); } }
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
        private void Changed() { if (View != null) View.ApplyOptions(); }
    }

    public partial class GridOptionsBehavior
    {
        internal GridView View;
        private bool editable = true, readOnly;
        public bool Editable { get { return editable; } set { editable = value; if (View != null) View.Refresh(); } }
        public bool ReadOnly { get { return readOnly; } set { readOnly = value; if (View != null) View.Refresh(); } }
    }

    public partial class GridOptionsCustomization
    {
        public GridOptionsCustomization() { AllowFilter = true; AllowGroup = true; AllowSort = true; AllowColumnMoving = true; AllowColumnResizing = true; }
        public bool AllowFilter { get; set; }
        public bool AllowGroup { get; set; }
        public bool AllowSort { get; set; }
        public bool AllowColumnMoving { get; set; }
        public bool AllowColumnResizing { get; set; }
    }

    public partial class GridOptionsFilter
    {
        public bool ShowAllTableValuesInFilterPopup { get; set; }
    }

    public partial class GridOptionsMenu
    {
        public GridOptionsMenu() { EnableColumnMenu = true; EnableGroupPanelMenu = true; EnableFooterMenu = true; }
        public bool EnableColumnMenu { get; set; }
        public bool EnableGroupPanelMenu { get; set; }
        public bool EnableFooterMenu { get; set; }
    }

    public partial class GridOptionsPrint
    {
        public bool AutoWidth { get; set; }
    }

    /// <summary>The table view of a GridControl.</summary>
    public partial class GridView : BaseView
    {
        private readonly GridColumnCollection columns;
        private readonly GridViewAppearances appearance = new GridViewAppearances();
        private readonly GridOptionsView optionsView = new GridOptionsView();
        private readonly GridOptionsBehavior optionsBehavior = new GridOptionsBehavior();
        private readonly GridOptionsCustomization optionsCustomization = new GridOptionsCustomization();
        private readonly GridOptionsFilter optionsFilter = new GridOptionsFilter();
        private readonly GridOptionsMenu optionsMenu = new GridOptionsMenu();
        private readonly GridOptionsPrint optionsPrint = new GridOptionsPrint();
        private readonly StyleFormatConditionCollection formatConditions = new StyleFormatConditionCollection();
        private string groupPanelText = "Drag a column header here to group by that column";
        private bool refreshing;
        private int lastFocused = GridControl.InvalidRowHandle;
        private Form customization;

        public GridView()
        {
            columns = new GridColumnCollection(this);
            optionsView.View = this;
            optionsBehavior.View = this;
            formatConditions.View = this;
            Name = "";
        }

        public GridView(GridControl grid) : this() { GridControl = grid; }

        public event FocusedRowChangedEventHandler FocusedRowChanged;
        public event EventHandler DoubleClick;
        public event EventHandler Click;
        public event EventHandler ColumnFilterChanged;

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public GridColumnCollection Columns { get { return columns; } }
        public GridViewAppearances Appearance { get { return appearance; } }
        public GridOptionsView OptionsView { get { return optionsView; } }
        public GridOptionsBehavior OptionsBehavior { get { return optionsBehavior; } }
        public GridOptionsCustomization OptionsCustomization { get { return optionsCustomization; } }
        public GridOptionsFilter OptionsFilter { get { return optionsFilter; } }
        public GridOptionsMenu OptionsMenu { get { return optionsMenu; } }
        public GridOptionsPrint OptionsPrint { get { return optionsPrint; } }
        public StyleFormatConditionCollection FormatConditions { get { return formatConditions; } }
        public bool Editable { get { return optionsBehavior.Editable; } }

        public string GroupPanelText
        {
            get { return groupPanelText; }
            set { groupPanelText = value; ApplyOptions(); }
        }

        private DataGridView Dgv { get { return IsMain ? GridControl.Grid : null; } }

        internal List<GridColumn> VisibleColumns
        {
            get
            {
                return columns.Cast<GridColumn>().Where(c => c.Visible)
                    .Select((c, i) => new { c, i }).OrderBy(x => x.c.VisibleIndex).ThenBy(x => x.i).Select(x => x.c).ToList();
            }
        }

        public int RowCount { get { IList l = List; return l == null ? 0 : l.Count; } }
        private IList List { get { return IsMain ? GridControl.List : null; } }

        internal override void OnDataSourceChanged()
        {
            if (IsMain && columns.Count == 0) PopulateColumns();
            Bind();
            base.OnDataSourceChanged();
        }

        /// <summary>Makes a visible column for each field of the data source.</summary>
        public void PopulateColumns()
        {
            if (!IsMain) return;
            object src = GridControl.BindableSource;
            if (src == null) return;
            PropertyDescriptorCollection props = ItemProperties(ListBindingHelper.GetList(src, GridControl.DataMember));
            refreshing = true;
            try
            {
                columns.Clear();
                int i = 0;
                foreach (PropertyDescriptor p in props)
                {
                    if (typeof(IList).IsAssignableFrom(p.PropertyType) && p.PropertyType != typeof(byte[])) continue;
                    GridColumn c = new GridColumn { Name = "col" + p.Name, FieldName = p.Name, Caption = p.DisplayName };
                    c.ColumnType = p.PropertyType;
                    columns.Add(c);
                    c.VisibleIndex = i++;
                }
            }
            finally { refreshing = false; }
            Refresh();
        }

        private void Bind()
        {
            DataGridView g = Dgv;
            if (g == null) return;
            object src = GridControl.BindableSource;
            if (!ReferenceEquals(g.DataSource, src) || g.DataMember != GridControl.DataMember)
            {
                g.DataSource = null;
                RebuildColumns();
                g.DataMember = GridControl.DataMember;
                // Heard before the DataGridView hears it: see KeepPositionInList.
                CurrencyManager cm = GridControl.ManagerOf(src);
                if (cm != null) { cm.ListChanged -= KeepPositionInList; cm.ListChanged += KeepPositionInList; }
                g.DataSource = src;
            }
            UpdateFooter();
        }

        /// <summary>A list reloaded shorter (a BindingSource given a new DataSource) is first announced
        /// with its columns, while Mono's CurrencyManager still holds the old position; the DataGridView
        /// would move to that row and throw. Refresh brings the position into the list first.</summary>
        private static void KeepPositionInList(object sender, ListChangedEventArgs e)
        {
            CurrencyManager cm = (CurrencyManager)sender;
            if (cm.Position >= cm.Count) cm.Refresh();
        }

        internal void OnColumnsChanged() { if (!refreshing) Refresh(); }

        public override void Refresh()
        {
            if (Dgv == null || GridControl.IsInitializing) return;
            RebuildColumns();
            Bind();
            ApplyOptions();
        }

        private void RebuildColumns()
        {
            DataGridView g = Dgv;
            if (g == null) return;
            refreshing = true;
            try
            {
                g.Columns.Clear();
                foreach (GridColumn c in VisibleColumns)
                {
                    DataGridViewColumn dc;
                    RepositoryItemLookUpEdit lookup = c.ColumnEdit as RepositoryItemLookUpEdit;
                    if (lookup != null && lookup.DataSource != null && !string.IsNullOrEmpty(lookup.ValueMember))
                    {
                        DataGridViewComboBoxColumn cb = new DataGridViewComboBoxColumn();
                        cb.DataSource = ListBindingHelper.GetList(lookup.DataSource);
                        cb.DisplayMember = lookup.DisplayMember;
                        cb.ValueMember = lookup.ValueMember;
                        cb.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing;
                        dc = cb;
                    }
                    else if (c.ColumnType == typeof(bool) || c.ColumnEdit is RepositoryItemCheckEdit)
                        dc = new DataGridViewCheckBoxColumn();
                    else
                        dc = new DataGridViewTextBoxColumn();
                    dc.DataPropertyName = c.FieldName;
                    dc.HeaderText = c.GetCaption();
                    dc.Name = string.IsNullOrEmpty(c.Name) ? c.FieldName : c.Name;
                    dc.Width = Math.Max(c.Width, 5);
                    dc.Tag = c;
                    dc.ReadOnly = !optionsBehavior.Editable || optionsBehavior.ReadOnly || !c.OptionsColumn.AllowEdit || c.OptionsColumn.ReadOnly;
                    if (!string.IsNullOrEmpty(c.DisplayFormat.FormatString)) dc.DefaultCellStyle.Format = c.DisplayFormat.FormatString;
                    if (c.AppearanceCell.Font != null && c.AppearanceCell.Options.UseFont) dc.DefaultCellStyle.Font = c.AppearanceCell.Font;
                    g.Columns.Add(dc);
                    if (c.Fixed == FixedStyle.Left) dc.Frozen = true;
                }
            }
            finally { refreshing = false; }
        }

        internal void ApplyOptions()
        {
            if (!IsMain) return;
            GridControl gc = GridControl;
            gc.GroupPanel.Text = groupPanelText;
            gc.GroupPanel.Visible = optionsView.ShowGroupPanel;
            gc.Grid.AutoSizeColumnsMode = optionsView.ColumnAutoWidth && !gc.Grid.Columns.Cast<DataGridViewColumn>().Any(c => c.Frozen) ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None;
            gc.Grid.RowHeadersVisible = optionsView.ShowIndicator;
            gc.Grid.ReadOnly = !optionsBehavior.Editable || optionsBehavior.ReadOnly;
            if (appearance.Row.Font != null && appearance.Row.Options.UseFont) gc.Grid.DefaultCellStyle.Font = appearance.Row.Font;
            if (appearance.HeaderPanel.Font != null && appearance.HeaderPanel.Options.UseFont) gc.Grid.ColumnHeadersDefaultCellStyle.Font = appearance.HeaderPanel.Font;
            BuildFilterRow();
            gc.FilterRow.Visible = optionsView.ShowAutoFilterRow;
            UpdateFooter();
        }

        internal void Grid_Invalidate() { if (IsMain) GridControl.Grid.Invalidate(); }
        internal void RaiseDoubleClick(EventArgs e) { if (DoubleClick != null) DoubleClick(this, e); }
        internal void RaiseClick(EventArgs e) { if (Click != null) Click(this, e); }

        /// <summary>Shows a lookup column's display text for its key, and colours a cell, or every cell
        /// of its row, whose value meets a format condition.</summary>
        internal void FormatCell(DataGridViewCellFormattingEventArgs e)
        {
            DataGridView g = Dgv;
            if (g == null || e.RowIndex < 0 || e.ColumnIndex < 0) return;
            GridColumn cellColumn = g.Columns[e.ColumnIndex].Tag as GridColumn;
            RepositoryItemLookUpEdit lookup = cellColumn == null ? null : cellColumn.ColumnEdit as RepositoryItemLookUpEdit;
            if (lookup != null) { e.Value = lookup.GetDisplayText(e.Value); e.FormattingApplied = true; }
            foreach (StyleFormatCondition c in formatConditions)
            {
                if (c.Column == null || (!c.ApplyToRow && c.Column != cellColumn)) continue;
                if (!c.Matches(GetRowCellValue(e.RowIndex, c.Column))) continue;
                if (!c.Appearance.BackColor.IsEmpty) e.CellStyle.BackColor = c.Appearance.BackColor;
                if (!c.Appearance.ForeColor.IsEmpty) e.CellStyle.ForeColor = c.Appearance.ForeColor;
                if (c.Appearance.Font != null) e.CellStyle.Font = c.Appearance.Font;
            }
        }

        // ---- auto filter row: a box per visible column; rows whose text contains it stay ----
        private void BuildFilterRow()
        {
            FlowLayoutPanel p = GridControl.FilterRow;
            p.Controls.Clear();
            if (!optionsView.ShowAutoFilterRow) return;
            foreach (GridColumn c in VisibleColumns)
            {
                GridColumn col = c;
                TextBox t = new TextBox { Width = Math.Max(c.Width, 30), Text = c.FilterText, Tag = c, Name = "filter" + c.FieldName };
                t.TextChanged += (s, e) => { col.FilterText = t.Text; ApplyFilter(); };
                p.Controls.Add(t);
            }
        }

        /// <summary>Applies the columns' filter texts to the data source's view, where it can filter.</summary>
        internal void ApplyFilter()
        {
            IBindingListView lv = List as IBindingListView;
            if (lv == null || !lv.SupportsFiltering) return;
            List<string> parts = new List<string>();
            foreach (GridColumn c in columns)
            {
                if (string.IsNullOrEmpty(c.FilterText) || string.IsNullOrEmpty(c.FieldName)) continue;
                string v = c.FilterText.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]");
                string f = "Convert([" + c.FieldName + "], 'System.String')";
                parts.Add(c.OptionsFilter.AutoFilterCondition == AutoFilterCondition.Equals ? f + " = '" + c.FilterText.Replace("'", "''") + "'"
                    : c.OptionsFilter.AutoFilterCondition == AutoFilterCondition.Contains ? f + " LIKE '%" + v + "%'" : f + " LIKE '" + v + "%'");
            }
            string filter = string.Join(" AND ", parts.ToArray());
            if (string.IsNullOrEmpty(filter)) lv.RemoveFilter(); else lv.Filter = filter;
            UpdateFooter();
            if (ColumnFilterChanged != null) ColumnFilterChanged(this, EventArgs.Empty);
        }

        public string ActiveFilterString
        {
            get { IBindingListView lv = List as IBindingListView; return lv == null ? "" : (lv.Filter ?? ""); }
        }

        public void ClearColumnsFilter()
        {
            foreach (GridColumn c in columns) c.FilterText = "";
            if (IsMain && GridControl.FilterRow.Controls.Count > 0) BuildFilterRow();
            ApplyFilter();
        }

        public void SetAutoFilterValue(GridColumn column, object value, AutoFilterCondition condition)
        {
            column.FilterText = value == null ? "" : value.ToString();
            ApplyFilter();
        }

        // ---- footer: summaries of the columns ----
        internal void UpdateFooter()
        {
            if (!IsMain) return;
            GridControl.Footer.Visible = optionsView.ShowFooter;
            List<string> parts = new List<string>();
            foreach (GridColumn c in VisibleColumns)
                if (c.SummaryItem.SummaryType != Data.SummaryItemType.None) parts.Add(GetSummaryText(c));
            GridControl.Footer.Text = string.Join("   ", parts.ToArray());
        }

        internal string GetSummaryText(GridColumn c)
        {
            object v = GetSummaryValue(c);
            if (v == null) return "";
            string fmt = c.SummaryItem.DisplayFormat;
            if (string.IsNullOrEmpty(fmt)) fmt = c.SummaryItem.SummaryType + "={0}";
            return string.Format(fmt, v);
        }

        private object GetSummaryValue(GridColumn c)
        {
            Data.SummaryItemType t = c.SummaryItem.SummaryType;
            if (t == Data.SummaryItemType.None || t == Data.SummaryItemType.Custom) return null;
            if (t == Data.SummaryItemType.Count) return RowCount;
            string field = string.IsNullOrEmpty(c.SummaryItem.FieldName) ? c.FieldName : c.SummaryItem.FieldName;
            List<decimal> values = new List<decimal>();
            for (int h = 0; h < RowCount; h++)
            {
                object v = GetRowCellValue(h, field);
                if (v == null || v == DBNull.Value) continue;
                try { values.Add(Convert.ToDecimal(v)); } catch { }
            }
            if (values.Count == 0) return 0m;
            switch (t)
            {
                case Data.SummaryItemType.Sum: return values.Sum();
                case Data.SummaryItemType.Min: return values.Min();
                case Data.SummaryItemType.Max: return values.Max();
                default: return values.Average();
            }
        }

        // ---- rows and focus ----
        public int FocusedRowHandle
        {
            get
            {
                DataGridView g = Dgv;
                if (g != null && g.CurrentCell != null) return g.CurrentCell.RowIndex;
                return RowCount > 0 ? 0 : GridControl.InvalidRowHandle;
            }
            set
            {
                DataGridView g = Dgv;
                if (g == null || value < 0 || value >= g.Rows.Count || g.Columns.Count == 0) return;
                int col = g.CurrentCell != null ? g.CurrentCell.ColumnIndex : FirstVisibleGridColumn(g);
                if (col < 0) return;
                g.CurrentCell = g.Rows[value].Cells[col];
                RaiseFocusedRowChanged();
            }
        }

        private static int FirstVisibleGridColumn(DataGridView g)
        {
            foreach (DataGridViewColumn c in g.Columns) if (c.Visible) return c.Index;
            return -1;
        }

        internal void RaiseFocusedRowChanged()
        {
            int now = FocusedRowHandle;
            if (now == lastFocused) return;
            int prev = lastFocused;
            lastFocused = now;
            if (FocusedRowChanged != null) FocusedRowChanged(this, new FocusedRowChangedEventArgs(prev, now));
        }

        public GridColumn FocusedColumn
        {
            get
            {
                DataGridView g = Dgv;
                if (g != null && g.CurrentCell != null) return g.Columns[g.CurrentCell.ColumnIndex].Tag as GridColumn;
                return VisibleColumns.FirstOrDefault();
            }
            set
            {
                DataGridView g = Dgv;
                if (g == null || value == null) return;
                foreach (DataGridViewColumn dc in g.Columns)
                    if (dc.Tag == value)
                    {
                        int row = g.CurrentCell != null ? g.CurrentCell.RowIndex : 0;
                        if (row < g.Rows.Count) g.CurrentCell = g.Rows[row].Cells[dc.Index];
                    }
            }
        }


        public object GetRow(int rowHandle)
        {
            IList l = List;
            if (l == null || rowHandle < 0 || rowHandle >= l.Count) return null;
            return l[rowHandle];
        }

        // Rows show in their list's order here, so a row handle is its index in the list.
        public int GetDataSourceRowIndex(int rowHandle) { return rowHandle; }

        public DataRow GetDataRow(int rowHandle)
        {
            DataRowView rv = GetRow(rowHandle) as DataRowView;
            return rv == null ? null : rv.Row;
        }

        public object GetFocusedRow() { return GetRow(FocusedRowHandle); }
        public DataRow GetFocusedDataRow() { return GetDataRow(FocusedRowHandle); }

        public object GetRowCellValue(int rowHandle, GridColumn column) { return column == null ? null : GetRowCellValue(rowHandle, column.FieldName); }
        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            object row = GetRow(rowHandle);
            if (row == null || string.IsNullOrEmpty(fieldName)) return null;
            PropertyDescriptor p = FindProperty(fieldName);
            return p == null ? null : p.GetValue(row);
        }


        public object GetFocusedValue() { return GetRowCellValue(FocusedRowHandle, FocusedColumn); }

        /// <summary>The text a cell shows: the lookup's display text where the column has a lookup editor.</summary>
        public string GetRowCellDisplayText(int rowHandle, GridColumn column)
        {
            object v = GetRowCellValue(rowHandle, column);
            if (column == null) return "";
            RepositoryItemLookUpEdit lookup = column.ColumnEdit as RepositoryItemLookUpEdit;
            if (lookup != null) return lookup.GetDisplayText(v);
            return column.DisplayFormat.GetDisplayText(v);
        }
        public string GetRowCellDisplayText(int rowHandle, string fieldName) { return GetRowCellDisplayText(rowHandle, columns[fieldName]); }

        public GridColumn[] GetSelectedCells(int rowHandle)
        {
            DataGridView g = Dgv;
            List<GridColumn> result = new List<GridColumn>();
            if (g == null) return result.ToArray();
            if (g.CurrentCell != null && g.CurrentCell.RowIndex == rowHandle && g.Columns[g.CurrentCell.ColumnIndex].Tag is GridColumn)
                result.Add((GridColumn)g.Columns[g.CurrentCell.ColumnIndex].Tag);
            return result.ToArray();
        }

        public override void RefreshData() { DataGridView g = Dgv; if (g != null) g.Refresh(); base.RefreshData(); UpdateFooter(); }

        private PropertyDescriptor FindProperty(string fieldName)
        {
            PropertyDescriptorCollection props = ItemProperties(List);
            return props == null ? null : props.Find(fieldName, true);
        }

        /// <summary>The fields of a list's rows: from ITypedList, else from the item type, else from the first row.</summary>
        internal static PropertyDescriptorCollection ItemProperties(object list)
        {
            if (list == null) return null;
            if (list is ITypedList) return ((ITypedList)list).GetItemProperties(null);
            Type item = null;
            foreach (Type i in list.GetType().GetInterfaces())
                if (i.IsGenericType && i.GetGenericTypeDefinition() == typeof(IEnumerable<>)) { item = i.GetGenericArguments()[0]; break; }
            if (item != null && item != typeof(object)) return TypeDescriptor.GetProperties(item);
            IList l = list as IList;
            if (l != null && l.Count > 0 && l[0] != null) return TypeDescriptor.GetProperties(l[0]);
            return null;
        }

        /// <summary>Widens each visible column to its content.</summary>
        public void BestFitColumns()
        {
            DataGridView g = Dgv;
            if (g == null) return;
            DataGridViewAutoSizeColumnsMode mode = g.AutoSizeColumnsMode;
            g.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None;
            g.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells);
            refreshing = true;
            try { foreach (DataGridViewColumn dc in g.Columns) { GridColumn c = dc.Tag as GridColumn; if (c != null) c.Width = dc.Width; } }
            finally { refreshing = false; }
            g.AutoSizeColumnsMode = mode;
        }

        /// <summary>Opens the column chooser: the hidden columns, a double click shows one again.</summary>
        public void ShowCustomization()
        {
            if (customization != null && !customization.IsDisposed) { customization.Activate(); return; }
            customization = new Form { Text = "Customization", Width = 200, Height = 260, FormBorderStyle = FormBorderStyle.SizableToolWindow, ShowInTaskbar = false, StartPosition = FormStartPosition.CenterParent };
            ListBox list = new ListBox { Dock = DockStyle.Fill, Name = "columns" };
            Action fill = () => { list.Items.Clear(); foreach (GridColumn c in columns) if (!c.Visible && c.OptionsColumn.ShowInCustomizationForm) list.Items.Add(c); };
            fill();
            list.DoubleClick += (s, e) => { GridColumn c = list.SelectedItem as GridColumn; if (c != null) { c.Visible = true; fill(); } };
            customization.Controls.Add(list);
            Form owner = IsMain ? GridControl.FindForm() : null;
            if (owner != null) customization.Show(owner); else customization.Show();
        }
        public void HideCustomization() { if (customization != null && !customization.IsDisposed) customization.Close(); customization = null; }
        public Form CustomizationForm { get { return customization != null && !customization.IsDisposed ? customization : null; } }

        // ---- layout ----
        protected internal override void WriteLayout(XmlWriter w, bool full)
        {
            w.WriteStartElement("GridLayout");
            w.WriteAttributeString("View", Name ?? "");
            w.WriteStartElement("OptionsView");
            w.WriteAttributeString("ShowGroupPanel", XmlConvert.ToString(optionsView.ShowGroupPanel));
            w.WriteAttributeString("ShowAutoFilterRow", XmlConvert.ToString(optionsView.ShowAutoFilterRow));
            w.WriteAttributeString("ShowFooter", XmlConvert.ToString(optionsView.ShowFooter));
            w.WriteAttributeString("ColumnAutoWidth", XmlConvert.ToString(optionsView.ColumnAutoWidth));
            w.WriteEndElement();
            foreach (GridColumn c in columns)
            {
                w.WriteStartElement("Column");
                w.WriteAttributeString("Name", c.Name);
                w.WriteAttributeString("FieldName", c.FieldName);
                w.WriteAttributeString("Caption", c.Caption);
                w.WriteAttributeString("VisibleIndex", XmlConvert.ToString(c.VisibleIndex));
                w.WriteAttributeString("Width", XmlConvert.ToString(c.Width));
                w.WriteAttributeString("SummaryType", c.SummaryItem.SummaryType.ToString());
                w.WriteAttributeString("SummaryFormat", c.SummaryItem.DisplayFormat ?? "");
                if (full) w.WriteAttributeString("Filter", c.FilterText ?? "");
                w.WriteEndElement();
            }
            w.WriteEndElement();
        }

        protected internal override void ReadLayout(XmlDocument doc, bool full)
        {
            XmlElement root = doc.DocumentElement;
            if (root == null || root.Name != "GridLayout") throw new XmlException("Not a grid layout");
            refreshing = true;
            try
            {
                XmlElement ov = root["OptionsView"];
                if (ov != null)
                {
                    optionsView.ShowGroupPanel = XmlConvert.ToBoolean(ov.GetAttribute("ShowGroupPanel"));
                    optionsView.ShowAutoFilterRow = XmlConvert.ToBoolean(ov.GetAttribute("ShowAutoFilterRow"));
                    optionsView.ShowFooter = XmlConvert.ToBoolean(ov.GetAttribute("ShowFooter"));
                    optionsView.ColumnAutoWidth = XmlConvert.ToBoolean(ov.GetAttribute("ColumnAutoWidth"));
                }
                foreach (XmlElement e in root.GetElementsByTagName("Column"))
                {
                    GridColumn c = columns.ColumnByName(e.GetAttribute("Name"));
                    if (c == null || string.IsNullOrEmpty(c.Name)) c = columns.ColumnByFieldName(e.GetAttribute("FieldName"));
                    if (c == null) continue;
                    c.Caption = e.GetAttribute("Caption");
                    c.VisibleIndex = XmlConvert.ToInt32(e.GetAttribute("VisibleIndex"));
                    c.Width = XmlConvert.ToInt32(e.GetAttribute("Width"));
                    c.SummaryItem.SummaryType = (Data.SummaryItemType)Enum.Parse(typeof(Data.SummaryItemType), e.GetAttribute("SummaryType"));
                    c.SummaryItem.DisplayFormat = e.GetAttribute("SummaryFormat");
                    if (full) c.FilterText = e.GetAttribute("Filter");
                }
            }
            finally { refreshing = false; }
            Refresh();
            if (full) ApplyFilter();
        }
    }
}
