using System;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpressUtility.Item
{
    /// <summary>
    /// این کلاس امکان رویت پذیر یا عدم رویت پذیر نوار فیلتر گریید را فراهم میکند
    /// </summary>
    public class Filter : ItemBaseToolStripMenu 
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public Filter()
            : base("itemFilter", "نمایش نوار جستجو")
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
            item.Image = (System.Drawing.Image)(resource.GetObject("Filter"));
            MenuItem = item;
            item.Click += new EventHandler(item_Click);
        }
        
        private void item_Click(object sender, EventArgs e)
        {
            ToolStripMenuItem item = (ToolStripMenuItem)MenuItem;

            // Flips the check and then applies it; it assumes the check matches the grid, which
            // LoadMenuItemState keeps true.
            item.Checked = !item.Checked;
            if (Parent != null)
            {
                ((GridView)Parent.GridControl.MainView).OptionsView.ShowAutoFilterRow = item.Checked;
            }
        } 
        #endregion

        #region Public Methods                
        /// <summary>
        /// این متد وضعیت منوی مورد نظر را بروزرسانی می کند
        /// </summary>
        public override void LoadMenuItemState()
        {
            // Refreshes the check from the grid's auto filter row setting.
            if (Parent != null)
            {
                ((ToolStripMenuItem)MenuItem).Checked = ((GridView)Parent.GridControl.MainView).OptionsView.ShowAutoFilterRow;
            }
        } 
        #endregion
    }
}
