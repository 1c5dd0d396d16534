using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Grid;
using Xunit;

namespace DevExpressUtility.Tests
{
    /// <summary>A form with a grid of three people and the grid's menu, its layout files in a folder of its own.</summary>
    public class GridForm : Form
    {
        public readonly GridControl Grid = new GridControl();
        public readonly GridView View = new GridView();
        public readonly ALRIVIKGridMenu Menu = new ALRIVIKGridMenu();
        public readonly string Folder = Path.Combine(Path.GetTempPath(), "gridmenu-" + Guid.NewGuid().ToString("N"));
        public readonly List<string> Events = new List<string>();

        public GridForm(Action<ALRIVIKGridMenu> beforeGrid = null)
        {
            DataTable people = new DataTable("People");
            people.Columns.Add("ID", typeof(int));
            people.Columns.Add("Name", typeof(string));
            people.Rows.Add(1, "Ali");
            people.Rows.Add(2, "Bahar");
            people.Rows.Add(3, "Sara");
            View.Name = "gridView1";
            Grid.MainView = View;
            Grid.Dock = DockStyle.Fill;
            Controls.Add(Grid);
            Grid.DataSource = people;
            Show();
            Menu.SaveFileOptions = ConfigForSaveFileOptions.UseCustom;
            Menu.PathBase = Folder;
            Menu.StartLoadSave += (s, e) => Events.Add("start " + e.State);
            Menu.FinishLoadSave += (s, e) => Events.Add("finish " + e.State);
            if (beforeGrid != null) beforeGrid(Menu);
            Menu.GridControl = Grid;
        }

        public string LayoutFile(string extend = "")
        {
            return Path.Combine(Folder, typeof(GridForm).FullName + "_gridView1" + (extend == "" ? "" : "_" + extend) + ".xml");
        }

        public ToolStripMenuItem Item(string name) { return (ToolStripMenuItem)Grid.ContextMenuStrip.Items[name]; }

        protected override void Dispose(bool disposing)
        {
            base.Dispose(disposing);
            if (Directory.Exists(Folder)) Directory.Delete(Folder, true);
        }

        /// <summary>Does the given work on the next modal window, other than this form and those given, once it shows.</summary>
        public Timer OnNextDialog(Action<Form> onDialog, params Form[] besides)
        {
            Timer t = new Timer { Interval = 200 };
            t.Tick += (s, e) =>
            {
                Form f = Application.OpenForms.Cast<Form>().LastOrDefault(x => x != this && !besides.Contains(x) && x.Visible && x.Modal);
                if (f == null) return;
                t.Stop();
                onDialog(f);
            };
            t.Start();
            return t;
        }

        /// <summary>Runs a click that opens a modal window, and does the given work on that window once it shows.</summary>
        public void ClickWithDialog(string item, Action<Form> onDialog)
        {
            Form seen = null;
            Timer t = OnNextDialog(f => { seen = f; onDialog(f); });
            Item(item).PerformClick();
            t.Dispose();
            Assert.NotNull(seen);
        }
    }

    public class ALRIVIKGridMenuTests
    {
        [Fact]
        public void SaveThenLoadSettingsKeepsTheLayoutInTheFormsViewFile()
        {
            using (GridForm f = new GridForm())
            {
                f.View.Columns["Name"].Visible = false;
                f.View.OptionsView.ShowGroupPanel = false;
                f.Item("ietmSaveSetting").PerformClick();
                Assert.True(File.Exists(f.LayoutFile()));

                f.View.Columns["Name"].Visible = true;
                f.View.OptionsView.ShowGroupPanel = true;
                f.Item("itemLoadSetting").PerformClick();

                Assert.False(f.View.Columns["Name"].Visible);
                Assert.False(f.View.OptionsView.ShowGroupPanel);
                Assert.False(f.Item("itemGroupPanel").Checked);
                Assert.Equal(new[] { "start Load", "finish Load", "start Save", "finish Save", "start Load", "finish Load" }, f.Events);
            }
        }

        [Fact]
        public void GroupPanelItemShowsAndHidesTheGroupPanel()
        {
            using (GridForm f = new GridForm())
            {
                f.Item("itemGroupPanel").PerformClick();
                Assert.False(f.View.OptionsView.ShowGroupPanel);
                f.Item("itemGroupPanel").PerformClick();
                Assert.True(f.View.OptionsView.ShowGroupPanel);
            }
        }

        [Fact]
        public void DeleteColumnItemHidesTheFocusedColumn()
        {
            using (GridForm f = new GridForm())
            {
                f.View.FocusedColumn = f.View.Columns["Name"];
                f.Item("itemDeleteColumn").PerformClick();
                Assert.False(f.View.Columns["Name"].Visible);
                Assert.True(f.View.Columns["ID"].Visible);
            }
        }

        [Fact]
        public void ColumnChooserItemOpensTheCustomizationWindow()
        {
            using (GridForm f = new GridForm())
            {
                f.Item("itemColumnChooser").PerformClick();
                Assert.NotNull(f.View.CustomizationForm);
                f.View.HideCustomization();
            }
        }

        [Fact]
        public void FitItemTogglesColumnAutoWidth()
        {
            using (GridForm f = new GridForm())
            {
                f.Item("itemFit").PerformClick();
                Assert.False(f.View.OptionsView.ColumnAutoWidth);
                Assert.False(f.Item("itemFit").Checked);
                f.Item("itemFit").PerformClick();
                Assert.True(f.View.OptionsView.ColumnAutoWidth);
            }
        }

        [Fact]
        public void ClearFilterItemBringsBackTheFilteredRows()
        {
            using (GridForm f = new GridForm())
            {
                f.View.SetAutoFilterValue(f.View.Columns["Name"], "ar", DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains);
                Assert.Equal(2, f.View.RowCount);
                f.Item("itemClearFilter").PerformClick();
                Assert.Equal(3, f.View.RowCount);
            }
        }

        [Fact]
        public void FilterItemShowsTheAutoFilterRow()
        {
            using (GridForm f = new GridForm())
            {
                f.Item("itemFilter").PerformClick();
                Assert.True(f.View.OptionsView.ShowAutoFilterRow);
            }
        }

        [Fact]
        public void CountItemShowsTheRowCountUnderTheFocusedColumn()
        {
            using (GridForm f = new GridForm())
            {
                f.View.FocusedColumn = f.View.Columns["ID"];
                f.Item("itemCount").PerformClick();
                Assert.True(f.View.OptionsView.ShowFooter);
                Assert.Equal("تعداد=3", f.View.Columns["ID"].SummaryText);
            }
        }

        [Fact]
        public void PrintItemOpensAPreviewOfTheRowsAndRestoresPrintWidth()
        {
            using (GridForm f = new GridForm())
            {
                int pages = 0;
                f.ClickWithDialog("itemPrint", preview =>
                {
                    pages = preview.Controls.Find("Pages", true)[0].Controls.Count;
                    preview.Close();
                });
                Assert.Equal(1, pages);
                Assert.False(f.View.OptionsPrint.AutoWidth);
            }
        }

        [Fact]
        public void ExcelItemWritesTheRowsToTheChosenFile()
        {
            using (GridForm f = new GridForm())
            {
                Directory.CreateDirectory(f.Folder);
                string file = Path.Combine(f.Folder, "people.xls");
                f.ClickWithDialog("itemExcel", dialog =>
                {
                    ComboBox name = dialog.Controls.OfType<ComboBox>().First(c => c.DropDownStyle == ComboBoxStyle.DropDown);
                    name.Text = file;
                    ((Button)dialog.AcceptButton).PerformClick();
                });
                string text = File.ReadAllText(file);
                Assert.Contains("Bahar", text);
                Assert.Contains("Sara", text);
                Assert.Contains("Name", text);
            }
        }

        [Fact]
        public void ExcelItemTellsWhenTheChosenFileCannotBeWritten()
        {
            using (GridForm f = new GridForm())
            {
                string shown = null;
                Timer watch = null;
                f.ClickWithDialog("itemExcel", dialog =>
                {
                    watch = f.OnNextDialog(box =>
                    {
                        shown = box.GetType().Name + ": " + box.Text;
                        box.Close();
                    }, dialog);
                    ComboBox name = dialog.Controls.OfType<ComboBox>().First(c => c.DropDownStyle == ComboBoxStyle.DropDown);
                    name.Text = "/proc/people.xls";
                    ((Button)dialog.AcceptButton).PerformClick();
                });
                watch.Dispose();
                Assert.Equal("MessageBoxForm: Export Excel", shown);
            }
        }
    }

    public class MenuStateTests
    {
        [Fact]
        public void OpeningTheMenuTakesTheChecksFromTheGridSoAToggleFlipsTheRealState()
        {
            using (GridForm f = new GridForm())
            {
                f.View.OptionsView.ShowAutoFilterRow = true;
                f.Grid.ContextMenuStrip.Show(f.Grid, new System.Drawing.Point(10, 10));
                Assert.True(f.Item("itemFilter").Checked);
                f.Grid.ContextMenuStrip.Close();
                f.Item("itemFilter").PerformClick();
                Assert.False(f.View.OptionsView.ShowAutoFilterRow);

                // A menu rebuilt by assigning Items refreshes its checks on opening too.
                f.Menu.Items = null;
                f.View.OptionsView.ShowAutoFilterRow = true;
                f.Grid.ContextMenuStrip.Show(f.Grid, new System.Drawing.Point(10, 10));
                Assert.True(f.Item("itemFilter").Checked);
                f.Grid.ContextMenuStrip.Close();
            }
        }
    }

    /// <summary>What the StartLoadSave handlers and WithFilter decide about the layout's file or stream.</summary>
    public class LayoutRulesTests
    {
        [Fact]
        public void HandlersChooseTheFileSuffixOrAStream()
        {
            using (GridForm f = new GridForm())
            {
                f.Menu.StartLoadSave += (s, e) => e.ExtendFileName = "A";
                f.Menu.SaveLayout();
                Assert.True(File.Exists(f.LayoutFile("A")));
                Assert.False(File.Exists(f.LayoutFile()));
            }
            using (GridForm f = new GridForm())
            {
                MemoryStream stream = new MemoryStream();
                Stream finished = null;
                f.Menu.StartLoadSave += (s, e) => { e.Media = LoadSaveMedia.Stream; e.Stream = stream; };
                f.Menu.FinishLoadSave += (s, e) => finished = e.Stream;
                f.View.Columns["ID"].Visible = false;
                f.Menu.SaveLayout();
                Assert.Same(stream, finished);
                Assert.True(stream.Length > 0);
                Assert.False(Directory.Exists(f.Folder) && Directory.GetFiles(f.Folder).Length > 0);

                f.View.Columns["ID"].Visible = true;
                stream.Position = 0;
                f.Menu.LoadLayout();
                Assert.False(f.View.Columns["ID"].Visible);
            }
        }

        [Fact]
        public void OnlyWithFilterDoesTheLayoutKeepTheFilter()
        {
            foreach (bool withFilter in new[] { true, false })
            {
                using (GridForm f = new GridForm(m => m.WithFilter = withFilter))
                {
                    f.View.SetAutoFilterValue(f.View.Columns["Name"], "Sa", DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains);
                    f.Menu.SaveLayout();
                    f.View.ClearColumnsFilter();
                    f.Menu.LoadLayout();
                    Assert.Equal(withFilter ? 1 : 3, f.View.RowCount);
                }
            }
        }

        [Fact]
        public void AFailedLoadStillFinishesAndLeavesContainsFilters()
        {
            using (GridForm f = new GridForm())
            {
                Directory.CreateDirectory(f.Folder);
                File.WriteAllText(f.LayoutFile(), "not a layout");
                f.View.Columns["Name"].OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like;
                f.Events.Clear();
                f.Menu.LoadLayout();
                Assert.Equal(new[] { "start Load", "finish Load" }, f.Events);
                Assert.True(f.View.Columns["Name"].Visible);
                Assert.Equal(DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains, f.View.Columns["Name"].OptionsFilter.AutoFilterCondition);
            }
        }
    }
}
