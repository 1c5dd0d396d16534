/*
 * Adds a grid context-menu entry that shows a row count under the focused column. CreateMenuItem
 * builds the item, takes its image from the resources of the ALRIVIKGridMenu type and wires the
 * click. The click goes through the owning menu to its grid's main view, sets the focused column's
 * summary to Count and turns the footer on. LoadMenuItemState is empty.
 */
using System;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Columns;

namespace DevExpressUtility.Item
{
    /// <summary>
    /// این کلاس امکان شردن تعداد سطرهای گرید را فراهم می کند
    /// </summary>
    public class Count : ItemBaseToolStripMenu
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public Count()
            : base("itemCount", "نمایش تعداد")
        { } 
        #endregion

        #region Public and Pravate Methods

        /// <summary>
        /// این متد منوی جاری را ایجاد می کند
        /// </summary>
        protected override void CreateMenuItem()
        {
            System.ComponentModel.ComponentResourceManager resource = new System.ComponentModel.ComponentResourceManager(typeof(ALRIVIKGridMenu));
            ToolStripMenuItem item = InternalCreateMenuItem();
            item.Image = (System.Drawing.Image)(resource.GetObject("Count"));
            // The item is kept in the base MenuItem property, through which the base class exposes
            // it.
            MenuItem = item;
            item.Click +=new EventHandler(item_Click);
        }

        private void item_Click(object sender, EventArgs e)
        {
            // Parent is null until the item is attached to a grid menu, and a click then does
            // nothing.
            if (Parent != null)
            {
                try
                {
                    // The cast requires the main view to be a GridView; any other view type
                    // throws, and the catch below ends the click.
                    GridView view = (GridView)Parent.GridControl.MainView;
                    GridColumn clmn = view.FocusedColumn;
                    // FocusedColumn is null when no column has focus, and then nothing changes.
                    if (clmn != null)
                    {
                        // {0:n0} prints the count with group separators and no decimals, so 1234
                        // rows shows as 1,234 after the label text.
                        clmn.SummaryItem.DisplayFormat = "تعداد={0:n0}";                    
                        clmn.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count;
                        // Column summaries are drawn in the view footer, so without this line the
                        // count would be set but not shown.
                        view.OptionsView.ShowFooter = true;
                    }
                }
                catch (Exception ex) { }
            }
        } 
        #endregion
        
        #region Public Methods

        /// <summary>
        /// این متد خالی است 
        /// </summary>
        public override void LoadMenuItemState()
        {
        } 
        #endregion
    }
}
