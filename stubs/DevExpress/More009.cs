// Stand-in for DevExpress: the members 009_UISelnoFenLoader's designers and forms call beyond the rest of this stand-in, written from them.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    // The designers of UIwhereCondition and PropertyList wrap their lists in BeginInit/EndInit.
    public partial class ListBoxControl : ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public partial class CheckedListBoxControl : ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    // FrmlistSample and FrmReportSearch ask whether a double-click fell on a data row.
    public class GridHitInfo
    {
        public GridHitInfo() { RowHandle = GridControl.InvalidRowHandle; }
        public int RowHandle { get; internal set; }
        public bool InDataRow { get { return RowHandle >= 0; } }
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView
    {
        /// <summary>What lies at a point of the grid control (its client coordinates): a data row's cell or
        /// row header gives that row's handle; a column header, the filter row or empty space none.</summary>
        public ViewInfo.GridHitInfo CalcHitInfo(Point pt)
        {
            ViewInfo.GridHitInfo info = new ViewInfo.GridHitInfo();
            DataGridView g = Dgv;
            if (g == null) return info;
            DataGridView.HitTestInfo hit = g.HitTest(pt.X - g.Left, pt.Y - g.Top);
            if (hit.Type == DataGridViewHitTestType.Cell || hit.Type == DataGridViewHitTestType.RowHeader) info.RowHandle = hit.RowIndex;
            return info;
        }
    }
}
