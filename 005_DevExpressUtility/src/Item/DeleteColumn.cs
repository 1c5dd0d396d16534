/*
 * Adds a grid context-menu entry that hides the grid column that has focus. CreateMenuItem builds
 * the item with its image and wires the click. The click goes through the owning menu to its
 * grid's main view and sets the focused column invisible. The column is only hidden, not removed
 * from the view, so it still appears in the column customization list.
 */
using System;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Columns;

namespace DevExpressUtility.Item
{
    /// <summary>
    /// این کلاس امکان حذف ستون جاری کلیک شده را فراهم میکند
    /// </summary>
    public class DeleteColumn : ItemBaseToolStripMenu
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public DeleteColumn()
            : base("itemDeleteColumn", "حذف ستون")
        { } 
        #endregion
        
        #region Public and Privare Methods

        /// <summary>
        /// این متد منوی جاری را ایجاد می کند
        /// </summary>
        protected override void CreateMenuItem()
        {
            System.ComponentModel.ComponentResourceManager resource = new System.ComponentModel.ComponentResourceManager(typeof(ALRIVIKGridMenu));
            ToolStripMenuItem item = InternalCreateMenuItem();
            item.Image = (System.Drawing.Image)(resource.GetObject("DeleteColumn"));
            MenuItem = item;
            item.Click += new EventHandler(item_Click);
        }
        
        private void item_Click(object sender, EventArgs e)
        {
            // Parent is null until the item belongs to a grid menu, and a click then does nothing.
            if (Parent != null)
            {
                try
                {
                    // The cast requires the main view to be a GridView; any other view type throws
                    // and ends the click in the catch.
                    GridView view = (GridView)Parent.GridControl.MainView;

                    // FocusedColumn is null when no column has focus, and then the click changes
                    // nothing.
                    GridColumn clmn = view.FocusedColumn;
                    if (clmn != null)
                    {
                        clmn.Visible = false;
                    }
                }
                catch(Exception ex) { }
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
