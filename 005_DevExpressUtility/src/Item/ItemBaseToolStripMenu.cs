namespace DevExpressUtility.Item
{
    public abstract class ItemBaseToolStripMenu : ItemBase
    {
        #region Constructor

        /// <summary>
        /// Create an instance of menu item base.
        /// </summary>
        /// <param name="name">the name of menu item</param>
        /// <param name="text">the text of menu item</param>
        public ItemBaseToolStripMenu(string name, string text) : base(name, text)
        {
        }
        #endregion

        #region Properties
        /// <summary>
        /// Typed view of MenuItem for items whose menu entry is a ToolStripMenuItem.
        /// </summary>
        protected internal System.Windows.Forms.ToolStripMenuItem ToolStripMenuItem
        {
            // Throws InvalidCastException if MenuItem holds another ToolStripItem type.
            get { return (System.Windows.Forms.ToolStripMenuItem)MenuItem; }
            set { MenuItem = value; }
        }
        #endregion

        #region Protected Methods

        /// <summary>
        /// Create an instance of ToolStripMenueItem
        /// </summary>
        /// <returns></returns>
        protected System.Windows.Forms.ToolStripMenuItem InternalCreateMenuItem()
        {
            // Name and Text are taken from the item at creation time; later Text changes arrive
            // through TextChanged.
            System.Windows.Forms.ToolStripMenuItem item = new System.Windows.Forms.ToolStripMenuItem();
            item.Name = this.Name;
            // The width sits just under the 191-pixel width given to the context menu.
            item.Size = new System.Drawing.Size(190, 22);
            item.Text = this.Text;

            return item;
        }

        /// <summary>
        /// Called by base class's Text property when change text.
        /// </summary>
        protected override void TextChanged()
        {
            // Keeps the menu entry's text in step with Text. The menu item must already exist when
            // Text changes.
            this.ToolStripMenuItem.Text = this.Text;
        }
        #endregion
    }
}
