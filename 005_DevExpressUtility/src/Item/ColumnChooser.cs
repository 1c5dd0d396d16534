using System;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpressUtility.Item
{
    /// <summary>
    /// این کلاس امکان اضافه و مخفی سازی ستون های گرید را فراهم میکند
    /// </summary>
    public class ColumnChooser : ItemBaseToolStripMenu
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public ColumnChooser()
            : base("itemColumnChooser", "افزودن ستون")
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
            item.Image = (System.Drawing.Image)(resource.GetObject("ColumnChooser"));
            MenuItem = item;
            item.Click += new EventHandler(item_Click);
        }
        
        /// <summary>
        /// Opens the grid's customization form, where hidden columns can be dragged back in.
        /// </summary>
        private void item_Click(object sender, EventArgs e)
        {
            if (Parent != null)
            {
                ((GridView)Parent.GridControl.MainView).ShowCustomization();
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
