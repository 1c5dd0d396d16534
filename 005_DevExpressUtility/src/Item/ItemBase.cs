using System;
using System.Windows.Forms;
using System.ComponentModel;

namespace DevExpressUtility.Item
{
    /// <summary>
    /// This abstract class is the base class for menu items
    /// که منوی راست کلیک گرید از آن ها تشکیل می گردند
    /// </summary>
    public abstract class ItemBase
    {
        #region Private Fields
        string name = "";
        string text = "";

        object tag;
        ToolStripItem menuItem;
        ALRIVIKGridMenu parent;
        #endregion

        #region Constructors

        /// <summary>
        /// سازنده کلاس که 2 آرگومان را دریافت میکند
        /// </summary>
        /// <param name="name">نام منوی مورد استفاده</param>
        /// <param name="text">نوشته که روی منو آیتم نمایش داده میشود</param>
        public ItemBase(string name, string text)
        {
            // Name is required because it identifies the item; Text may be empty, as the separator
            // shows.
            if (string.IsNullOrEmpty(name))
            {
                throw new ArgumentException("Name is null or empty!");
            }

            this.name = name;
            this.text = text;

            // Called from the base constructor, so a derived override runs before the derived
            // constructor body; overrides must not rely on derived fields set in that body.
            CreateMenuItem();
        } 
        #endregion

        #region Public Properites
        /// <summary>
        /// نام منو آیتم 
        /// </summary>
        public string Name
        {
            get { return name; }
        }
        
        /// <summary>
        /// متنی که روی منو آیتم نمایش داده می شود
        /// </summary>
        [DefaultValue("")]
        public string Text
        {
            get { return text; }
            set
            {
                text = value;
                // Lets derived items push the new text onto their menu item; the base version does
                // nothing.
                TextChanged();
            }
        }

        /// <summary>
        /// دربرگیرنده داده شخصی
        /// </summary>
        [DefaultValue(null)]
        public object Tag
        {
            get { return tag; }
            set { tag = value; }
        }

        /// <summary>
        /// پدر این نمونه از منو آیتم
        /// </summary>
        public ALRIVIKGridMenu Parent
        {
            get { return parent; }
            // Until a parent is set, click handlers and state loaders skip their grid work.
            set { parent = value; }
        }

        /// <summary>
        /// منو اکتیو
        /// </summary>
        protected internal ToolStripItem MenuItem
        {
            get { return menuItem; }
            set { menuItem = value; }
        }
        #endregion
        
        #region Public and Protected Methods

        /// <summary>
        /// این متد نمونه از منو آیتم را ایجا د میکند
        /// </summary>
        protected abstract void CreateMenuItem();

        /// <summary>
        /// این متد به هنگام تغییر متن منو زمانی فراخوانی می شود
        /// </summary>
        protected virtual void TextChanged()
        {
        }

        /// <summary>
        /// این متد وضعیت منووارد شده را بروزرسانی می کند
        /// این به هنگام آزاد سازی منو فراخوانی می شود
        /// </summary>
        public abstract void LoadMenuItemState();

        #endregion
    }
}
