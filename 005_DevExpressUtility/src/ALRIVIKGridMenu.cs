/*
 * Attaches a right-to-left context menu of fixed items to a DevExpress GridControl, and saves or
 * restores the grid view's layout to an XML file or to a stream supplied by the caller. Assigning
 * Items rebuilds the ContextMenuStrip and sets each item's Parent. Assigning GridControl attaches
 * that menu, turns off the grid's own menus and restores the saved layout at once. Each load or
 * save first raises StartLoadSave, whose arguments a handler may change to choose the medium,
 * stream, file suffix and filter option. It then refreshes the item states and raises
 * FinishLoadSave. File paths come either from the shared global configuration or from this
 * instance's own copy, as SaveFileOptions selects.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.IO;
using System.Drawing.Printing;
using DevExpress.XtraGrid.Columns;
using DevExpressUtility.Item;
using DevExpress.XtraGrid;
using DevExpress.XtraEditors;

namespace DevExpressUtility
{
    /// <summary>
    /// Create the context menu for DevExpress.XtraGrid.GridControl
    /// </summary>
    public class ALRIVIKGridMenu : Component
    {
        #region Fields
        /// <summary>
        /// Rebuilt by Create each time Items is set; the grid's ContextMenuStrip points to the
        /// current instance.
        /// </summary>
        private ContextMenuStrip menu;
        private GridControl gridControl;
        /// <summary>
        /// Private copy of the global configuration, read only when SaveFileOptions is not
        /// UseGlobal, so custom paths never change the shared instance.
        /// </summary>
        private ConfigForSaveFile configforsavefile;
        private ConfigForSaveFileOptions options;
        private ItemBase[] items;
        private bool withFilter;
        private IContainer components;
        #endregion

        /// <summary>
        /// Create new instance of ALRIVIKGridMenu
        /// </summary>
        public ALRIVIKGridMenu()
        {
            this.InitializeComponent();

            // Assigning Items builds the menu through Create, which attaches the Opening handler.
            this.Items = this.CreateDefault();
            // The copy is taken after Items is built, so it holds the global settings as they are
            // when this menu is constructed.
            this.configforsavefile = ConfigForSaveFile.GlobalInstance.CreateCopy();
        }

        #region Menu Methods
        private void ALRIVIKGridMenue_Opening(object sender, CancelEventArgs e)
        {
            // Each time the menu opens, every item re-reads the grid state, so checks and enabled
            // states match the current view.
            this.LoadMenuState();
        }

        /// <summary>
        /// Create new menu from items
        /// </summary>
        /// <param name="items"></param>
        private void Create(ItemBase[] items)
        {
            #region Dispose old
            if (this.menu != null)
            {
                // Replacing Items disposes the previous strip before a new one is built, so only
                // one strip stays alive per menu.
                this.menu.Dispose();
            }

            this.menu = null;
            #endregion

            #region Create
            this.menu = new ContextMenuStrip();
            // The Opening handler is attached to each new strip, because a rebuilt strip does not
            // carry over handlers from the old one.
            this.menu.Opening += new CancelEventHandler(this.ALRIVIKGridMenue_Opening);
            this.menu.SuspendLayout();
            this.menu.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.menu.Name = "منو";
            this.menu.RightToLeft = RightToLeft.Yes;
            this.menu.Size = new System.Drawing.Size(191, 252);
            this.menu.Text = "منو";

            foreach (ItemBase item in items)
            {
                // The items are added in array order, so the array's order is the order shown in
                // the menu.
                menu.Items.Add(item.MenuItem);
            }

            this.menu.ResumeLayout(false);
            #endregion
            #region Set grid control menu
            // During construction the grid is not yet known, so the GridControl setter attaches
            // the menu later; when Items is set after the grid, the new strip replaces the old one
            // here.
            if (this.gridControl != null)
            {
                this.gridControl.ContextMenuStrip = this.menu;
            }
            #endregion
        }

        /// <summary>
        /// Create the default items
        /// </summary>
        /// <returns></returns>
        private ItemBase[] CreateDefault()
        {
            return new ItemBase[]
            {
                new GroupPanel(),
                new DeleteColumn(),
                new ColumnChooser(),
                new Fit(),
                new ClearFilter(),
                new Filter(),
                new Count(),
                new Separator(),
                new Print(),
                new Excel(),
                new SaveSetting(),
                new LoadSetting()
            };
        }

        /// <summary>
        /// Get or set options for save file 
        /// </summary>
        [DefaultValue(ConfigForSaveFileOptions.UseGlobal)]
        public ConfigForSaveFileOptions SaveFileOptions
        {
            get { return this.options; }
            set
            {
                this.options = value;
            }
        }

        /// <summary>
        /// Whether save or load filter to/from file.
        /// </summary>
        [DefaultValue(false)]
        public bool WithFilter
        {
            get { return this.withFilter; }
            set { this.withFilter = value; }
        }
        #endregion

        #region Items

        /// <summary>
        /// Get or set an array of items
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public ItemBase[] Items
        {
            get { return items; }
            set
            {
                // Setting null restores the default twelve items instead of leaving the menu
                // empty.
                if (value == null)
                {
                    this.items = this.CreateDefault();
                }
                else
                {
                    this.items = value;
                }

                foreach (ItemBase item in this.Items)
                {
                    // Parent is set before Create runs, so every item can reach this menu and its
                    // grid.
                    item.Parent = this;
                }

                this.Create(this.Items);
            }
        }
        #endregion

        #region Path Base & Extend
        /// <summary>
        /// گرفتن یا تنظیم مسیر پایه
        /// </summary>
        [Category("Configuration")]
        [Description("Set base path folder for save config")]
        [Browsable(true)]
        [DefaultValue(".")]
        public string PathBase
        {
            get
            {
                if (options == ConfigForSaveFileOptions.UseGlobal)
                    return ConfigForSaveFile.GlobalInstance.PathBase;
                else
                    return configforsavefile.PathBase;
            }
            set
            {
                // The setter is ignored unless options is UseCustom, so under UseGlobal the shared
                // PathBase can't be changed through this component.
                if (options == ConfigForSaveFileOptions.UseCustom)
                    configforsavefile.PathBase = value;
            }
        }

        /// <summary>
        /// گرفتن یا تنظیم الحاقه مسیر پایه
        /// </summary>
        [Category("Configuration")]
        [DefaultValue("")]
        [Browsable(true)]
        [Description("Set extended to base path folder for save config")]
        public string PathExtend
        {
            get
            {
                if (options == ConfigForSaveFileOptions.UseGlobal)
                    return ConfigForSaveFile.GlobalInstance.PathExtend;
                else
                    return configforsavefile.PathExtend;
            }
            set
            {
                // Unlike PathBase, this setter writes the private copy under any option; the value
                // is used only when options is not UseGlobal.
                configforsavefile.PathExtend = value;
            }
        }
        #endregion

        #region Get full path
        /// <summary>
        /// Combines the chosen configuration's base path and extension with the file name built by
        /// GetFileName.
        /// </summary>
        private string GetFullPath(string fileName)
        {
            if (options == ConfigForSaveFileOptions.UseGlobal)
                return ConfigForSaveFile.GlobalInstance.GetFullPath(fileName);
            else
                return configforsavefile.GetFullPath(fileName);
        }
        #endregion

        #region GridControl
        /// <summary>
        /// Get or set the GridControl of this grid menu
        /// </summary>
        public GridControl GridControl
        {
            get { return this.gridControl; }
            set
            {
                this.gridControl = value;
                // Clearing the grid stops here and leaves the old grid's ContextMenuStrip as it
                // was.
                if (this.gridControl == null)
                {
                    return;
                }

                // In the designer, the menu is not attached, the view is not changed and no layout
                // file is read.
                if (!this.DesignMode)
                {
                    this.gridControl.ContextMenuStrip = this.menu;

                    // MainView must be a GridView; the cast throws for any other view type.
                    DevExpress.XtraGrid.Views.Grid.GridView grid = (DevExpress.XtraGrid.Views.Grid.GridView)this.gridControl.MainView;
                    grid.GroupPanelText = "جهت گروه بندی ستون مورد نظر را به این ناحیه بکشید";
                    // The grid's built-in group panel and column menus are turned off, so this
                    // context menu is the only one the user sees.
                    grid.OptionsMenu.EnableGroupPanelMenu = false;
                    grid.OptionsMenu.EnableColumnMenu = false;

                    // The saved layout is restored as soon as the grid is assigned, with a null
                    // tag.
                    this.LoadLayout();
                }
            }
        }
        #endregion
        #region Load/Save Layout
        /// <summary>
        /// Load layout from file. You can call from grid's Load event.
        /// </summary>
        public void LoadLayout()
        {
            this.LoadLayout(null);
        }

        public void LoadLayout(object tag)
        {
            this.InternalLoadLayout(tag);
        }

        internal void InternalLoadLayout(object tag)
        {
            // Handlers see default arguments and may change Media, Stream, ExtendFileName and
            // WithFilter before the layout is read.
            LoadSaveStartEventArgs e = this.OnStartLoadSave(LoadSaveState.Load, tag);

            try
            {
                this.menu.Cursor = Cursors.WaitCursor;
                if (e.Media == LoadSaveMedia.File)
                {
                    string fileName = this.GetFullPath(this.GetFileName(e.ExtendFileName));
                    if (e.WithFilter)
                    {
                        // A missing file is skipped, so on first use the grid keeps its designed
                        // layout.
                        if (File.Exists(fileName))
                            this.GridControl.MainView.RestoreLayoutFromXml(fileName, DevExpress.Utils.OptionsLayoutBase.FullLayout);
                    }
                    else
                    {
                        if (File.Exists(fileName))
                            this.GridControl.MainView.RestoreLayoutFromXml(fileName);
                    }
                }
                else
                {
                    if (e.WithFilter)
                    {
                        // With stream media the handler must have set e.Stream; nothing here opens
                        // or closes it.
                        this.GridControl.MainView.RestoreLayoutFromStream(e.Stream, DevExpress.Utils.OptionsLayoutBase.FullLayout);
                    }
                    else
                    {
                        this.GridControl.MainView.RestoreLayoutFromStream(e.Stream);
                    }
                }

                // Item states are refreshed after the restore, because the layout can change
                // grouping, columns and filters.
                this.LoadMenuState();
            }
            catch (Exception)
            {
            }

            // Set outside the try, so the cursor is reset whether or not loading threw.
            this.menu.Cursor = Cursors.Default;

            // FinishLoadSave is raised even after a failed load.
            this.OnFinishLoadSave(e);

            // Runs after every load, so the auto-filter row always matches with Contains, whatever
            // condition the restored layout held.
            foreach (GridColumn column in ((DevExpress.XtraGrid.Views.Grid.GridView)this.GridControl.MainView).Columns)
            {
                column.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains;
            }
        }

        /// <summary>
        /// Save layout to file.
        /// </summary>
        public void SaveLayout()
        {
            this.SaveLayout(null);
        }

        public void SaveLayout(object tag)
        {
            this.InternalSaveLayout(tag);
        }

        internal void InternalSaveLayout(object tag)
        {
            LoadSaveStartEventArgs e = this.OnStartLoadSave(LoadSaveState.Save, tag);

            try
            {
                this.menu.Cursor = Cursors.WaitCursor;
                if (e.Media == LoadSaveMedia.File)
                {
                    // Saving does not check whether the file exists; SaveLayoutToXml creates or
                    // overwrites it.
                    string fileName = this.GetFullPath(GetFileName(e.ExtendFileName));
                    if (e.WithFilter)
                    {
                        this.GridControl.MainView.SaveLayoutToXml(fileName, DevExpress.Utils.OptionsLayoutBase.FullLayout);
                    }
                    else
                    {
                        this.GridControl.MainView.SaveLayoutToXml(fileName);
                    }
                }
                else
                {
                    if (e.WithFilter)
                    {
                        this.GridControl.MainView.SaveLayoutToStream(e.Stream, DevExpress.Utils.OptionsLayoutBase.FullLayout);
                    }
                    else
                    {
                        this.GridControl.MainView.SaveLayoutToStream(e.Stream);
                    }
                }

                // Refreshes item states after saving as well, as the load path does.
                this.LoadMenuState();
            }
            catch (Exception)
            {
            }

            this.menu.Cursor = Cursors.Default;

            this.OnFinishLoadSave(e);
        }
        private string GetFileName(string extend)
        {
            // The name joins the full type name of the form that holds the grid with the view
            // name. For example, form MyApp.OrdersForm, view gridView1 and suffix v2 give
            // MyApp.OrdersForm_gridView1_v2.xml, and without a suffix
            // MyApp.OrdersForm_gridView1.xml.
            string fileName = this.gridControl.FindForm().GetType() + "_" + this.gridControl.MainView.Name;

            // A null or empty suffix adds nothing, so the default name holds no trailing
            // underscore.
            if (!string.IsNullOrEmpty(extend))
            {
                fileName += "_" + extend;
            }

            return fileName + ".xml";
        }
        #endregion

        #region State

        /// <summary>
        /// State of all menu items
        /// </summary>
        protected void LoadMenuState()
        {
            // Each item updates its own menu entry; this is called on Opening and after each load
            // or save.
            foreach (ItemBase item in this.items)
            {
                item.LoadMenuItemState();
            }
        }
        #endregion

        #region Properties
        #region StartLoadSave
        private event LoadSaveStartEventHandler startLoadSave;
        /// <summary>
        /// Occur when user click in Load/Save menu item.
        /// </summary>
        [Description("Occur when user click in Load/Save menu item.")]
        [Browsable(true)]
        public event LoadSaveStartEventHandler StartLoadSave
        {
            add { this.startLoadSave += value; }
            remove { this.startLoadSave -= value; }
        }

        /// <summary>
        /// Occur when user click in Load/Save menu item.
        /// </summary>
        /// <param name="state"></param>
        /// <returns></returns>
        private LoadSaveStartEventArgs OnStartLoadSave(LoadSaveState state, object tag)
        {
            // The suffix starts empty and WithFilter starts from this component's WithFilter
            // property; the tag passes unchanged to the handlers.
            LoadSaveStartEventArgs e = new LoadSaveStartEventArgs(string.Empty, state, this.withFilter, tag);

            if (this.startLoadSave != null)
            {
                this.startLoadSave(this, e);
            }

            // The same object is returned whether or not any handler ran, so changes made by
            // handlers drive the load or save.
            return e;
        }
        #endregion

        #region FinishLoadSave

        private event LoadSaveFinishEventHandler finishLoadSave;
        /// <summary>
        /// Occur when Load/Save is finished.
        /// </summary>
        [Description("Occur when Load/Save is finished.")]
        [Browsable(true)]
        public event LoadSaveFinishEventHandler FinishLoadSave
        {
            add { this.finishLoadSave += value; }
            remove { this.finishLoadSave -= value; }
        }

        /// <summary>
        /// Occur when Load/Save is finished
        /// </summary>
        /// <param name="e"></param>
        private void OnFinishLoadSave(LoadSaveStartEventArgs e)
        {
            // The finish arguments are built from the start arguments, so finish handlers see the
            // medium, stream and tag that were used.
            LoadSaveFinishEventArgs finishArgs = new LoadSaveFinishEventArgs(e);

            if (this.finishLoadSave != null)
            {
                this.finishLoadSave(this, finishArgs);
            }
        }

        #endregion
        #endregion

        #region IDisposable
        protected override void Dispose(bool disposing)
        {
            // Only the components container is disposed here before the base disposal.
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }
        #endregion

        #region Component Designer generated code
        private void InitializeComponent()
        {
        }
        #endregion

        #region Delegates
        public delegate void LoadSaveFinishEventHandler(object sender, LoadSaveFinishEventArgs e);

        public delegate void LoadSaveStartEventHandler(object sender, LoadSaveStartEventArgs e);
        #endregion
    }
}
