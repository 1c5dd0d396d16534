using System;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpressUtility.Item
{
    /// <summary>
    /// این کلاس امکان تغییر خصوصیت رویت پذیر بودن
    /// منطقه ی گروه بندی را فراهم می کند
    /// </summary>
    public class GroupPanel : ItemBaseToolStripMenu 
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public GroupPanel()
            : base("itemGroupPanel", "نمایش ناحیه گروهبندی")
        { }    
        #endregion

        #region Public and Privare Methods

        /// <summary>
        /// این متد منوی جاری را ایجاد می کند
        /// </summary>
        protected override void CreateMenuItem()
        {
            // The image is read from the resources of the menu type by key.
            System.ComponentModel.ComponentResourceManager resource = new System.ComponentModel.ComponentResourceManager(typeof(ALRIVIKGridMenu));
            ToolStripMenuItem item = InternalCreateMenuItem();
            item.Image = (System.Drawing.Image)(resource.GetObject("GroupPanel"));
            MenuItem = item;
            item.Click +=new EventHandler(item_Click);
        }
        
        /// <param name="sender">ارسال کننده</param>
        /// <param name="e">آرگومان های رویداد</param>
        private void item_Click(object sender, EventArgs e)
        {
            ToolStripMenuItem item = (ToolStripMenuItem)MenuItem;

            // Toggles the check first and then copies it to the grid, so the check mark and the
            // grid setting change together.
            item.Checked = !item.Checked;
            
            if (Parent != null)
            {
                ((GridView)Parent.GridControl.MainView).OptionsView.ShowGroupPanel = item.Checked;
            }
        } 
        #endregion

        #region Public Methods                   
        /// <summary>
        /// این متد وضعیت انتخاب منوی مورد نظر را مشخص میکند
        /// </summary>
        public override void LoadMenuItemState()
        {
            // Syncs the check mark from the grid, since the group panel can also be changed from
            // outside this menu.
            if (Parent != null)
            {
                ((ToolStripMenuItem)MenuItem).Checked = ((GridView)Parent.GridControl.MainView).OptionsView.ShowGroupPanel;
            }
        } 
        #endregion        
    }
}
