/*
 * Adds a grid context-menu entry that exports the grid to an Excel .xls file. The click asks for a
 * target path with a save dialog and passes that path to the grid's export. A cancelled dialog
 * writes nothing, and an error raised by the dialog or the export is shown in a message box titled
 * Export Excel.
 */
using System;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpressUtility.Item
{
    /// <summary>
    /// سlass منو آیتم خروجی اکسل
    /// </summary>
    public class Excel : ItemBaseToolStripMenu
    {
        #region Constructors
        /// <summary>
        /// سازنده کلاس
        /// </summary>
        public Excel()
            : base("itemExcel", "خروجی اکسل")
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
            item.Image = (System.Drawing.Image)(resource.GetObject("Excel"));
            MenuItem = item;
            item.Click += new EventHandler(item_Click);
        }
        
        private void item_Click(object sender, EventArgs e)
        {
            if (Parent != null)
            {
                try
                {
                    SaveFileDialog saveFileDialog = new SaveFileDialog();
                    saveFileDialog.Title = "Export Excel";
                    // Each filter entry is a label and a pattern separated by |, so this string
                    // holds two entries: .xls files and all files.
                    saveFileDialog.Filter = "Excel File(*.xls)|*.xls|All File|*.*";
                    // FilterIndex is one-based, so 1 makes the .xls entry the default.
                    saveFileDialog.FilterIndex = 1;
                    // Only OK goes on; Cancel or closing the dialog leaves no file.
                    if (saveFileDialog.ShowDialog() == DialogResult.OK)
                    {
                        // SaveFileDialog asks before replacing an existing file by default, so the
                        // path here has already been confirmed.
                        Parent.GridControl.ExportToXls(saveFileDialog.FileName);
                    }
                }
                catch (Exception ex)
                { MessageBox.Show(ex.Message, "Export Excel", MessageBoxButtons.OK, MessageBoxIcon.Error); }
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
