using System;
using System.Windows.Forms;

namespace DevExpressUtility.Item
{
    /// <summary>
    /// این کلاس امکان بازیابی تنظیمات گرید بر اساس نام آن را فراهم می کند
    /// </summary>
    public class LoadSetting : ItemBaseToolStripMenu 
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public LoadSetting()
            : base("itemLoadSetting", "بازيابي تنظيمات")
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
            item.Image = (System.Drawing.Image)(resource.GetObject("LoadSetting"));
            MenuItem = item;
            item.Click += new EventHandler(item_Click);
        }
        
        private void item_Click(object sender, EventArgs e)
        {
            if (Parent != null)
            {
                // Passes the item's Tag to the parent, which loads the layout.
                Parent.InternalLoadLayout(Tag);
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
