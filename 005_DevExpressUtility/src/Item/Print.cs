/*
 * Adds a grid context-menu entry that opens a print preview of the grid. The click saves the
 * view's print AutoWidth setting and turns it on so the columns are fitted to the page width. It
 * then opens the preview and, once that call returns, restores the saved setting.
 */
using System;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpressUtility.Item
{
     /// <summary>
    /// این کلاس قابلیت چاپ جدول را فراهم میکند
    /// </summary>
    public class Print : ItemBaseToolStripMenu
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public Print()
            : base("itemPrint", "چاپ")
        { } 
        #endregion

        #region Public and Privare Methods

        /// <summary>
        /// این متد منوی جاری را ایجاد می کند
        /// </summary>
        protected override void CreateMenuItem()
        {
            System.ComponentModel.ComponentResourceManager resource = new System.ComponentModel.ComponentResourceManager (typeof(ALRIVIKGridMenu));
            ToolStripMenuItem item = InternalCreateMenuItem();
            item.Image = (System.Drawing.Image)(resource.GetObject("Print"));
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
                    GridView view = (GridView)Parent.GridControl.MainView;
                    // The current setting is saved so that the temporary change below can be
                    // undone.
                    bool printAutoSize = view.OptionsPrint.AutoWidth;
                    // With AutoWidth on, printed columns are resized to fit the page width, so a
                    // wide grid is not cut across pages.
                    view.OptionsPrint.AutoWidth = true;

                    Parent.GridControl.ShowPrintPreview();

                    // The saved value is put back, so the view's own print setting is left as it
                    // was before the click.
                    view.OptionsPrint.AutoWidth = printAutoSize;
                }
                catch (Exception ex)
                {
                }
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
