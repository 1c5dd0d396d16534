using System;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpressUtility.Item
{
    /// <summary>
    /// این کلاس امکان قرار گیری همه ستون هارا در قالب پنجره ی مشاهده نشان می دهد 
    /// </summary>
    public class Fit : ItemBaseToolStripMenu
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public Fit()
            : base("itemFit", "همه ستون ها در صفحه")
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
            item.Image = (System.Drawing.Image)(resource.GetObject("Fit"));
            MenuItem = item;
            item.Click += new EventHandler(item_Click);
        }
        
        private void item_Click(object sender, EventArgs e)
        {
            if (Parent != null)
            {
                GridView view = (GridView)Parent.GridControl.MainView;
                ToolStripMenuItem item = (ToolStripMenuItem)MenuItem;

                // The check is derived from the grid's current value rather than from the old
                // check mark, so it cannot drift out of step.
                item.Checked = !view.OptionsView.ColumnAutoWidth;
                view.OptionsView.ColumnAutoWidth = item.Checked;
                if (item.Checked == true)
                {
                    // Best fit runs only when auto width is turned on.
                    view.BestFitColumns();
                }
            }
        }
        #endregion

        #region Public Methods                        
        /// <summary>
        /// این متد وضعیت انتخاب منوی مورد نظر را مشخص میکند
        /// </summary>
        public override void LoadMenuItemState()
        {
            // Reads the grid setting so the check is right each time the menu is shown.
            if (Parent != null)
            {
                ((ToolStripMenuItem)MenuItem).Checked = ((GridView)Parent.GridControl.MainView).OptionsView.ColumnAutoWidth;
            }
        } 
        #endregion
    }
}
