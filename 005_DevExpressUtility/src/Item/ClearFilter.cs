using System;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpressUtility.Item
{
    /// <summary>
    /// این کلاس امکان پاکسازی تمام فیلتر های گرید را فراهم می کند
    /// </summary>
    public class ClearFilter : ItemBaseToolStripMenu
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public ClearFilter()
            : base("itemClearFilter", "حذف کلیه فیلترها")
        { } 
        #endregion

        #region Public and Privare Methods

        /// <summary>
        /// این متد منوی جاری را ایجاد می کند
        /// </summary>
        protected override void CreateMenuItem()
        {
            // The image is looked up by key in the menu's resources.
            System.ComponentModel.ComponentResourceManager resource = new System.ComponentModel.ComponentResourceManager(typeof(ALRIVIKGridMenu));
            ToolStripMenuItem item = InternalCreateMenuItem();
            item.Image = (System.Drawing.Image)(resource.GetObject("ClearFilter"));
            MenuItem = item;
            item.Click += new EventHandler(item_Click);
        }
        
        /// <summary>
        /// Clears the filter on every column; the filter row's visibility is left alone.
        /// </summary>
        private void item_Click(object sender, EventArgs e)
        {
            if (Parent != null)
            {
                ((GridView)Parent.GridControl.MainView).ClearColumnsFilter();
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
