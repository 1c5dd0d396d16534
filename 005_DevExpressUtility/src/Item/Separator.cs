namespace DevExpressUtility.Item
{
    /// <summary>
    /// این کلاس عمل جدا کننده ی بین منوهارا انجام میدهد
    /// </summary>
    public class Separator : ItemBase
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public Separator()
            : base("separator", "")
        { }     
        #endregion

        #region Pulic and Privare Methods
        /// <summary>
        /// این متد منوی جاری را ایجاد می کند
        /// </summary>
        protected override void CreateMenuItem()
        {
            System.Windows.Forms.ToolStripSeparator item = new System.Windows.Forms.ToolStripSeparator();
            // Uses the fixed name "separator", so every separator shares the same name.
            item.Name = this.Name;
            // The width and height are fixed here; the menu may resize it when laid out.
            item.Size = new System.Drawing.Size(187, 6);
            MenuItem = item;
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
