using System;
using System.Windows.Forms;

namespace DevExpressUtility.Item
{
    /// <summary>
    /// این کلاس امکان ذخیره سازی تنظیمات فعلی گرید را با کلیک بر روی منو فراهم میکند
    /// </summary>
    public class SaveSetting : ItemBaseToolStripMenu 
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public SaveSetting()
            : base("ietmSaveSetting", "ذخيره تنظيمات")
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
            item.Image = (System.Drawing.Image)(resource.GetObject("SaveSetting"));
            MenuItem = item;
            item.Click += new EventHandler(item_Click);
        }
        
        private void item_Click(object sender, EventArgs e)
        {
            if (Parent != null)
            {
                // Passes the item's Tag to the parent, which carries out the save.
                Parent.InternalSaveLayout(Tag);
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
