Imports DataAccessLayer
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports UISelnoFenLoader

''' <summary>The part's dialogs and editing controls on real forms, saving through the layers.</summary>
Public Class FormTests
    Implements IDisposable

    Private ReadOnly Ui As New Ui

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Dispose()
    End Sub

    Private Shared Function IndexOf(ByVal list As IEnumerable, ByVal id As Integer) As Integer
        Return list.Cast(Of Object).ToList().FindIndex(Function(r) CInt(r.ID) = id)
    End Function

    ''' <summary>Double-clicks the grid with the mouse on a row's first shown cell (row -1: the column header).</summary>
    Private Shared Sub DoubleClickAt(ByVal grid As GridControl, ByVal row As Integer)
        Dim shown = grid.Controls.OfType(Of DataGridView).Single()
        Dim cell = shown.GetCellDisplayRectangle(shown.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index, row, False)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 2, shown.Left + cell.X + cell.Width \ 2, shown.Top + cell.Y + cell.Height \ 2, 0)})
    End Sub

    <Fact>
    Public Sub FrmlistSamplePicksTheDoubleClickedRow()
        Dim unit = Rows.TaskUnit(1)
        Try
            Dim frm As New FrmlistSample With {.ObjectName = "BI_TaskUnit", .ValueMember = "ID"}
            frm.Show()
            Application.DoEvents()
            Dim grid = Ui.Part(Of GridControl)(frm, "GridControl1")
            Ui.Part(Of GridView)(frm, "GridView1").FocusedRowHandle = IndexOf(grid.DataSource, unit.ID)
            ' A double-click on the column header picks nothing; one on the row picks it.
            DoubleClickAt(grid, -1)
            Assert.Equal(DialogResult.None, frm.DialogResult)
            DoubleClickAt(grid, IndexOf(grid.DataSource, unit.ID))
            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal(unit.ID, frm.SelectedID)
            Assert.Empty(Ui.Messages)
        Finally
            Rows.Remove(unit)
        End Try
    End Sub

    <Fact>
    Public Sub FrmReportSearchPicksNothingOnAColumnHeaderDoubleClick()
        Dim db = TestDatabase.Db()
        Dim report As New SelnoFenReport With {.Description = TestDatabase.Unique("گزارش")}
        db.SelnoFenReports.InsertOnSubmit(report)
        db.SubmitChanges()
        Try
            Dim frm As New FrmReportSearch
            frm.Show()
            Application.DoEvents()
            DoubleClickAt(Ui.Part(Of GridControl)(frm, "GridControl1"), -1)
            Assert.Equal(DialogResult.None, frm.DialogResult)
            frm.Dispose()
        Finally
            db.SelnoFenReports.DeleteOnSubmit(report)
            db.SubmitChanges()
        End Try
    End Sub

    <Fact>
    Public Sub FrmBaseInformationAddsEditsAndDeletesALookupRowThroughItsButtonPanel()
        Dim name = TestDatabase.Unique("نوع درخواست")
        ' Another row stays in the table, so the deleted row is the last of a list reloaded shorter.
        Dim other As New BI_ProjectReqType With {.Description = TestDatabase.Unique("نوع درخواست")}
        Dim db = TestDatabase.Db()
        db.BI_ProjectReqTypes.InsertOnSubmit(other)
        db.SubmitChanges()
        Dim frm As New FrmBaseInformation With {.BIObjectName = "BI_ProjectReqType"}
        Ui.Show()
        frm.Show()
        Application.DoEvents()
        Dim panel = Ui.Part(Of Buttonpanel)(frm, "Buttonpanel1")
        Dim description = Ui.Part(Of TextEdit)(frm, "txtDescription")
        Dim rows = Ui.Part(Of BindingSource)(frm, "BindingSource1")
        Ui.Part(Of SimpleButton)(panel, "cmdNew").PerformClick()
        ' A description wider than its column (the stand-in is given SQL Server's check of it) is
        ' refused, and the typed text stays in the open panel.
        description.Text = New String("x"c, 251)
        db.ExecuteCommand("ALTER TABLE BI_ProjectReqType ADD CONSTRAINT DescriptionWidth CHECK (LEN(Description) <= 250)")
        Try
            Ui.Part(Of SimpleButton)(panel, "CmdSave").PerformClick()
        Finally
            db.ExecuteCommand("ALTER TABLE BI_ProjectReqType DROP CONSTRAINT DescriptionWidth")
        End Try
        Assert.Equal(New String("x"c, 251), description.Text)
        Assert.True(Ui.Part(Of SimpleButton)(panel, "CmdSave").Visible)
        Assert.Single(Ui.Messages)
        Ui.Messages.Clear()
        description.Text = name
        Ui.Part(Of SimpleButton)(panel, "CmdSave").PerformClick()
        Dim added = TestDatabase.Db().BI_ProjectReqTypes.Single(Function(r) r.Description = name)

        rows.Position = IndexOf(rows.List, added.ID)
        Ui.Part(Of SimpleButton)(panel, "CmdEdit").PerformClick()
        description.Text = name & " ویرایش"
        Ui.Part(Of SimpleButton)(panel, "CmdSave").PerformClick()
        Assert.Equal(name & " ویرایش", TestDatabase.Db().BI_ProjectReqTypes.Single(Function(r) r.ID = added.ID).Description)

        rows.Position = IndexOf(rows.List, added.ID)
        Ui.Part(Of SimpleButton)(panel, "CmdDelete").PerformClick()
        Assert.False(TestDatabase.Db().BI_ProjectReqTypes.Any(Function(r) r.ID = added.ID))
        ' The only message is the delete's question.
        Assert.Equal({"آيا مطمئن به حذف مورد انتخابي هستيد؟"}, Ui.Messages)
        frm.Dispose()
        db.BI_ProjectReqTypes.DeleteOnSubmit(other)
        db.SubmitChanges()
    End Sub

    ''' <summary>A business object's rights, read late-bound as Buttonpanel.UISecurity reads them.</summary>
    Public Class Rights
        Public Property InsertProperty As Boolean = True
        Public Property UpdateProperty As Boolean = True
        Public Property DeleteProperty As Boolean = False
    End Class

    <Fact>
    Public Sub ButtonpanelKeepsTheRightsItWasGivenAfterNewThenCancelOrSave()
        Dim panel As New Buttonpanel
        Ui.Show(panel)
        panel.UISecurity(New Rights)
        Dim delete = Ui.Part(Of SimpleButton)(panel, "CmdDelete")
        Ui.Part(Of SimpleButton)(panel, "cmdNew").PerformClick()
        Ui.Part(Of SimpleButton)(panel, "CmdCancle").PerformClick()
        Assert.False(delete.Enabled)
        Ui.Part(Of SimpleButton)(panel, "cmdNew").PerformClick()
        Ui.Part(Of SimpleButton)(panel, "CmdSave").PerformClick()
        Assert.False(delete.Enabled)
        Assert.True(Ui.Part(Of SimpleButton)(panel, "CmdEdit").Enabled)
        panel.SetAction(Type.ShowData)
        Assert.False(delete.Enabled)
        Assert.True(Ui.Part(Of SimpleButton)(panel, "cmdNew").Enabled)
    End Sub

    ''' <summary>A host form that names its record type, as the forms that hold UIEntityCode do.</summary>
    Private Class EntityForm
        Inherits Form
        Public Property ObjectBussinessName As String = "BI_SelnoFenGroupReport"
    End Class

    <Fact>
    Public Sub UIEntityCodeGivesTheNextCodeOfItsFormsTable()
        Dim db = TestDatabase.Db()
        Dim top = CInt(If(db.BI_SelnoFenGroupReports.Max(Function(r) r.EntityCode), 0)) + 5
        Dim row As New BI_SelnoFenGroupReport With {.Description = TestDatabase.Unique("گروه"), .EntityCode = top}
        db.BI_SelnoFenGroupReports.InsertOnSubmit(row)
        db.SubmitChanges()
        Try
            Dim frm As New EntityForm, code As New UIEntityCode
            frm.Controls.Add(code)
            frm.Show()
            Application.DoEvents()
            Ui.Part(Of Button)(code, "Button2").PerformClick()
            Assert.Equal((top + 1).ToString(), code.Text)
            frm.Dispose()
        Finally
            db.BI_SelnoFenGroupReports.DeleteOnSubmit(row)
            db.SubmitChanges()
        End Try
    End Sub

    <Fact>
    Public Sub PropertyListSavesTheTickedLinksOfItsMasterAndDropsTheUnticked()
        Dim db = TestDatabase.Db()
        Dim seed = New Random().Next(100000000, 900000000)
        Dim role As New RoleAgent With {.ID = seed, .Description = TestDatabase.Unique("نقش")}
        Dim first As New ResourceAgent With {.ID = seed + 1, .Description = TestDatabase.Unique("منبع")}
        Dim second As New ResourceAgent With {.ID = seed + 2, .Description = TestDatabase.Unique("منبع")}
        db.RoleAgents.InsertOnSubmit(role)
        db.ResourceAgents.InsertAllOnSubmit({first, second})
        db.SubmitChanges()
        Try
            Dim list As New PropertyList With {.MasterEntity = "RoleAgent", .MasterID = role.ID, .ObjectEntityName = "ResourceAccessAgent", .DisplayMember = "Description", .ValueMember = "ID"}
            Ui.Show(list)
            Dim boxes = Ui.Part(Of CheckedListBoxControl)(list, "ChkList")
            list.FillDataSource("ResourceAgent", "ID in (" & first.ID & "," & second.ID & ")")
            boxes.SetItemCheckState(0, CheckState.Checked)
            list.Save()
            Dim linked = Function() TestDatabase.Db().ResourceAccessAgents.Where(Function(l) l.RoleAgent = role.ID).Select(Function(l) CInt(l.ResourceAgent)).ToList()
            Assert.Equal({CInt(boxes.GetItemValue(0))}, linked())
            ' Filled again, the stored link is ticked; swapping the ticks moves the link.
            list.FillDataSource("ResourceAgent", "ID in (" & first.ID & "," & second.ID & ")")
            Assert.True(boxes.GetItemChecked(0))
            boxes.SetItemCheckState(0, CheckState.Unchecked)
            boxes.SetItemCheckState(1, CheckState.Checked)
            list.Save()
            Assert.Equal({CInt(boxes.GetItemValue(1))}, linked())
        Finally
            Dim clean = TestDatabase.Db()
            clean.ResourceAccessAgents.DeleteAllOnSubmit(clean.ResourceAccessAgents.Where(Function(l) l.RoleAgent = role.ID))
            clean.ResourceAgents.DeleteAllOnSubmit(clean.ResourceAgents.Where(Function(r) r.ID = first.ID Or r.ID = second.ID))
            clean.RoleAgents.DeleteAllOnSubmit(clean.RoleAgents.Where(Function(r) r.ID = role.ID))
            clean.SubmitChanges()
        End Try
    End Sub

    <Fact>
    Public Sub PropertyListShowsTheSaveButtonItsHostAskedForBeforeLoad()
        Dim list As New PropertyList With {.ShowSave = True}
        Ui.Show(list)
        Assert.True(Ui.Part(Of SimpleButton)(list, "SimpleButton1").Visible)
    End Sub
End Class
