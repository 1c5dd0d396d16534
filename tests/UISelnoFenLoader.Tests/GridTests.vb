Imports DataAccessLayer
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports UISelnoFenLoader

''' <summary>The part's grid, its menu, the lookup editor and the tab manager on a real form.</summary>
Public Class GridTests
    Implements IDisposable

    Private ReadOnly Ui As New Ui

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Dispose()
    End Sub

    <Fact>
    Public Sub SelnoFenGridLoadsItsLayersRowsAndGivesABaseInfoColumnItsLookup()
        Dim unit = Rows.TaskUnit(1)
        Dim db = TestDatabase.Db()
        Dim schedule As New TaskUnitSchedule With {.BI_TaskUnit = unit.ID, .ScheduleDate = "1403/01/01", .Capacity = 3}
        db.TaskUnitSchedules.InsertOnSubmit(schedule)
        db.SubmitChanges()
        Try
            Dim grid As New SelnoFenGrid With {.SelnoFenPropertyObjectAddress = "TaskUnitSchedule"}
            grid.MainGridView.Columns.AddField("BI_TaskUnit").Visible = True
            Ui.Show(grid)
            Assert.Contains(schedule.ID, CType(grid.DataSource, IEnumerable).Cast(Of TaskUnitSchedule).Select(Function(s) s.ID))
            Dim lookup = CType(grid.MainGridView.Columns("BI_TaskUnit").ColumnEdit, RepositoryItemLookUpEdit)
            Assert.Contains(unit.ID, CType(lookup.DataSource, IEnumerable).Cast(Of BI_TaskUnit).Select(Function(t) t.ID))
            ' The lookup column shows the task unit's name, not its key.
            Dim shown = grid.Controls.OfType(Of DataGridView).Single().Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).FormattedValue))
            Assert.Contains(unit.Description, shown)
            Assert.DoesNotContain(unit.ID.ToString(), shown)
            ' Generated columns come from the layer's column captions, one for each field of the rows,
            ' and keep the grid's read-only mode.
            grid.SelnoFenControlMode = ObjectControl.ShowData
            grid.SelnoFenAutoGenerateColumns = True
            grid.SelnoFenLoadData()
            Assert.Contains("Capacity", grid.MainGridView.Columns.Cast(Of GridColumn).Select(Function(c) c.FieldName))
            Assert.All(grid.MainGridView.Columns.Cast(Of GridColumn), Sub(c) Assert.False(c.OptionsColumn.AllowEdit))
        Finally
            db.TaskUnitSchedules.DeleteOnSubmit(schedule)
            db.SubmitChanges()
            Rows.Remove(unit)
        End Try
    End Sub

    <Fact>
    Public Sub SelnoFenGridMenueBuildsColumnsWithBaseInfoLookupsAndShowsTheGroupPanel()
        Dim db = TestDatabase.Db()
        Dim province As New BI_Province With {.Description = TestDatabase.Unique("استان")}
        db.BI_Provinces.InsertOnSubmit(province)
        db.SubmitChanges()
        Try
            Dim grid As New GridControl
            Ui.Show(grid)
            Dim menu As New SelnoFenGridMenue With {.GridControl = grid}
            menu.CreateGridColumn(New Dictionary(Of String, String) From {{"ID", "شناسه"}, {"BI_City.Description", "عنوان"}, {"BI_City.BI_Province", "استان"}})
            Dim view = CType(grid.MainView, GridView)
            Assert.Equal({"Description", "BI_Province"}, view.Columns.Cast(Of GridColumn).Select(Function(c) c.FieldName))
            Assert.Equal("استان", view.Columns("BI_Province").Caption)
            ' The lookup lists the province table by its description.
            Dim lookup = CType(view.Columns("BI_Province").ColumnEdit, RepositoryItemLookUpEdit)
            Assert.Equal("Description", lookup.DisplayMember)
            Assert.Contains(province.Description, CType(lookup.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Description").ToString()))
            Assert.Null(view.Columns("Description").ColumnEdit)
            Assert.Same(Ui.Part(Of ContextMenuStrip)(menu, "ContextMenuStrip1"), grid.ContextMenuStrip)
            ' A hidden group panel comes back with the item's click.
            view.OptionsView.ShowGroupPanel = False
            Dim groupPanel = Ui.Part(Of ToolStripMenuItem)(menu, "ToolStripMenuItem1GroupPanel")
            groupPanel.PerformClick()
            Assert.True(view.OptionsView.ShowGroupPanel)
        Finally
            db.BI_Provinces.DeleteOnSubmit(province)
            db.SubmitChanges()
        End Try
    End Sub

    <Fact>
    Public Sub SelnoFenLookUpEditControlListsTheLayersRowsAndReportsTheChosenOne()
        Dim unit = Rows.TaskUnit(1)
        Try
            Dim control As New SelnoFenLookUpEditControl
            control.UISelnoFenLookUpEdit.ObjectName = "BI_TaskUnit"
            control.UISelnoFenLookUpEdit.ValueMember = "ID"
            control.UISelnoFenLookUpEdit.DisplayMemeber = "Description"
            Dim chosen As Object = Nothing
            AddHandler control.SelectValueChanged, Sub(row, value) chosen = row
            Ui.Show(control)
            control.SelectedValue = unit.ID
            Assert.Equal(unit.Description, CType(chosen, BI_TaskUnit).Description)
            Assert.Equal(unit.ID, control.SelectedValue)
            ' A cleared value is reported too, with no row.
            control.SelectedValue = Nothing
            Assert.Null(chosen)
        Finally
            Rows.Remove(unit)
        End Try
    End Sub

    <Fact>
    Public Sub SelnoFenLookUpEditControlShowsTheEditorItIsGivenInPlaceOfItsOwn()
        Dim control As New SelnoFenLookUpEditControl
        Ui.Show(control)
        Dim edit As New UISelnoFenLookUpEdit
        control.UISelnoFenLookUpEdit = edit
        Assert.Equal({edit}, Ui.Part(Of SplitContainer)(control, "SplitContainer1").Panel1.Controls.Cast(Of Control)())
    End Sub

    <Fact>
    Public Sub SelnoFenTabmanagerMakesATabForEachRowOfItsCondition()
        Dim first = Rows.TaskUnit(1), second = Rows.TaskUnit(1)
        Try
            Dim tabs As New SelnoFenTabmanager With {.BussinessObject = "BI_TaskUnit"}
            Ui.Show(tabs)
            tabs.LoadObject("ID in (" & first.ID & "," & second.ID & ")")
            Assert.Equal({first.Description, second.Description}.OrderBy(Function(t) t), tabs.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage).Select(Function(p) p.Text).OrderBy(Function(t) t))
            tabs.SelectedTabPage = tabs.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage).Single(Function(p) p.Text = second.Description)
            Assert.Equal(second.ID, tabs.GetSelectedValue())
            Assert.Equal("BI_TaskUnit=" & second.ID, tabs.GenerateCurrentCodition())
        Finally
            Rows.Remove(first, second)
        End Try
    End Sub
End Class
