Imports DataAccessLayer
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports UISelnoFenLoader

''' <summary>The where-condition builder over 003's catalogue of TaskUnitSchedule, on a real form.</summary>
Public Class WhereConditionTests
    Implements IDisposable

    Private ReadOnly Ui As New Ui

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Dispose()
    End Sub

    Private Shared Function Plain(ByVal text As String) As String
        Return String.Join(" ", text.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    ''' <summary>Picks a field in a list of fields, as a click on it does.</summary>
    Private Shared Sub Pick(ByVal list As ListBoxControl, ByVal field As String)
        list.SelectedIndex = CType(list.DataSource, DataTable).DefaultView.Cast(Of DataRowView).ToList().FindIndex(Function(r) r("ColEngName").ToString() = field)
    End Sub

    Private Sub AddCondition(ByVal where As UIWhereCondition, ByVal field As String, ByVal logic As Integer, ByVal value As Object, Optional ByVal op As Integer = 0)
        Ui.Part(Of ComboBox)(where, "CmbFields").SelectedValue = field
        Ui.Part(Of ComboBox)(where, "CmbLogicOperators").SelectedIndex = logic
        Ui.Part(Of ComboBox)(where, "Cmboperators").SelectedIndex = op
        If Ui.Part(Of ComboBox)(where, "CmbCIValue").Visible Then
            Ui.Part(Of ComboBox)(where, "CmbCIValue").SelectedValue = value
        Else
            Ui.Part(Of TextEdit)(where, "TxtValue").Text = value.ToString()
        End If
        Ui.Part(Of SimpleButton)(where, "SimpleButton3").PerformClick()
    End Sub

    ''' <summary>Clicks the delete button of the condition row, as a click on it does.</summary>
    Private Shared Sub DeleteRow(ByVal where As UIWhereCondition, ByVal row As Integer)
        Ui.Part(Of GridView)(where, "GridView1").FocusedRowHandle = row
        Dim delete = Ui.Part(Of RepositoryItemButtonEdit)(where, "DeleteBtn")
        GetType(RepositoryItemButtonEdit).GetMethod("RaiseButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(delete, New Object() {where, delete.Buttons(0)})
    End Sub

    <Fact>
    Public Sub UIWhereConditionAddsAndDeletesTheConditionsAsked()
        Dim where As New UIWhereCondition
        Ui.Show(where)
        where.LoadControl("TaskUnitSchedule")
        AddCondition(where, "dbo.TaskUnitSchedule.Capacity", 0, 7)
        AddCondition(where, "dbo.TaskUnitSchedule.StartTime", 1, "Am")
        AddCondition(where, "dbo.TaskUnitSchedule.EndTime", 1, "Pm")
        DeleteRow(where, 1)
        ' A row added after a delete is the one its own delete button removes.
        AddCondition(where, "dbo.TaskUnitSchedule.AqCapacity", 2, 3)
        DeleteRow(where, 2)
        Assert.Equal("dbo.TaskUnitSchedule.Capacity = '7' And dbo.TaskUnitSchedule.EndTime = 'Pm'", Plain(where.ConditionExpression))
        ' IS NULL and IS NOT NULL take no value, whether a lookup or a text box holds one.
        Dim unit = Rows.TaskUnit(1)
        AddCondition(where, "dbo.TaskUnitSchedule.BI_TaskUnit", 2, unit.ID, 6)
        AddCondition(where, "dbo.TaskUnitSchedule.StartTime", 1, "Am", 7)
        Rows.Remove(unit)
        Assert.Equal("dbo.TaskUnitSchedule.Capacity = '7' And dbo.TaskUnitSchedule.EndTime = 'Pm' OR dbo.TaskUnitSchedule.BI_TaskUnit IS NULL And dbo.TaskUnitSchedule.StartTime IS Not NuLL", Plain(where.ConditionExpression))
        ' The row that comes first loses its And or OR and keeps its own text.
        DeleteRow(where, 0)
        Assert.Equal("dbo.TaskUnitSchedule.EndTime = 'Pm' OR dbo.TaskUnitSchedule.BI_TaskUnit IS NULL And dbo.TaskUnitSchedule.StartTime IS Not NuLL", Plain(where.ConditionExpression))
        DeleteRow(where, 0)
        Dim caption = CType(Ui.Part(Of ComboBox)(where, "CmbFields").DataSource, DataTable).Select("ColEngName='dbo.TaskUnitSchedule.BI_TaskUnit'")(0)("ColFrsName")
        Assert.Equal(caption & " IS NULL", Plain(Ui.Part(Of GridView)(where, "GridView1").GetDataRow(0)("Description")))
        ' All the conditions selected make one group.
        For Each row As DataRow In CType(Ui.Part(Of GridControl)(where, "GrdCondition").DataSource, DataTable).Rows
            row("IsSelected") = True
        Next
        Ui.Part(Of ToolStripButton)(where, "ToolStripButton5").PerformClick()
        Assert.Equal("( dbo.TaskUnitSchedule.BI_TaskUnit IS NULL And dbo.TaskUnitSchedule.StartTime IS Not NuLL )", Plain(where.ConditionExpression))
        ' A value with an at sign, such as an email address, is compared as typed.
        AddCondition(where, "dbo.TaskUnitSchedule.StartTime", 1, "a@b.ir")
        AddCondition(where, "dbo.TaskUnitSchedule.EndTime", 1, "a@b", 8)
        Assert.EndsWith("dbo.TaskUnitSchedule.StartTime = 'a@b.ir' And dbo.TaskUnitSchedule.EndTime Like '%a@b%'", Plain(where.ConditionExpression))
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub UIWhereConditionBuildsTheQueryWithAFormulaAndSavesAndReloadsItAsAReport()
        Dim unit = Rows.TaskUnit(1)
        Dim db = TestDatabase.Db()
        Dim schedule As New TaskUnitSchedule With {.BI_TaskUnit = unit.ID, .Capacity = 7}
        db.TaskUnitSchedules.InsertOnSubmit(schedule)
        db.SubmitChanges()
        Dim name = TestDatabase.Unique("گزارش")
        Try
            Dim where As New UIWhereCondition
            Ui.Show(where)
            where.LoadControl("TaskUnitSchedule")
            AddCondition(where, "dbo.TaskUnitSchedule.Capacity", 0, 7)
            AddCondition(where, "dbo.TaskUnitSchedule.BI_TaskUnit", 1, unit.ID)
            Dim condition = where.ConditionExpression
            Assert.Equal("dbo.TaskUnitSchedule.Capacity = '7' And dbo.TaskUnitSchedule.BI_TaskUnit = " & unit.ID, Plain(condition))
            For Each field In {"dbo.TaskUnitSchedule.Capacity", "dbo.TaskUnitSchedule.BI_TaskUnit"}
                Pick(Ui.Part(Of ListBoxControl)(where, "LstSource"), field)
                Ui.DoubleClick(Ui.Part(Of ListBoxControl)(where, "LstSource"))
            Next
            Dim found = GeneralRule.GetData("Select " & where.GetSelectColumn() & " From " & where.FromCluse("TaskUnitSchedule") & " Where " & condition)
            Assert.Equal(unit.Description, found.Rows.Cast(Of DataRow).Single()("BI_TaskUnit"))
            ' A column whose name begins one picked before it is selected too.
            Dim extra As New UIWhereCondition
            Ui.Show(extra)
            extra.LoadControl("ProjectNIDExtraInformation")
            For Each field In {"dbo.ProjectNIDExtraInformation.CommentDate", "dbo.ProjectNIDExtraInformation.Comment"}
                Pick(Ui.Part(Of ListBoxControl)(extra, "LstSource"), field)
                Ui.DoubleClick(Ui.Part(Of ListBoxControl)(extra, "LstSource"))
            Next
            Assert.Equal("ProjectNIDExtraInformation.CommentDate,ProjectNIDExtraInformation.Comment", extra.GetSelectColumn())

            ' A formula of one field, titled, through FrmFormula.
            Ui.OnDialog(Of FrmFormula)(
                Sub(formula)
                    Dim fields = Ui.Part(Of GridView)(formula, "GridView3")
                    fields.FocusedRowHandle = formula.ListField.Rows.IndexOf(formula.ListField.Select("ColEngName='dbo.TaskUnitSchedule.Capacity'")(0))
                    Ui.Part(Of SimpleButton)(formula, "SimpleButton5").PerformClick()
                    Ui.Part(Of TextBox)(formula, "TxtTitle").Text = "ظرفیت کل"
                    Ui.Part(Of SimpleButton)(formula, "SimpleButton3").PerformClick()
                    Ui.Part(Of SimpleButton)(formula, "SimpleButton4").PerformClick()
                End Sub)
            Ui.Part(Of ToolStripButton)(where, "ToolStripButton9").PerformClick()
            Assert.Equal("dbo.TaskUnitSchedule.Capacity [ظرفیت کل]", where.GetFormulaField())
            ' Opened again and closed with OK, the editor keeps the formula once.
            Ui.OnDialog(Of FrmFormula)(Sub(formula) Ui.Part(Of SimpleButton)(formula, "SimpleButton4").PerformClick())
            Ui.Part(Of ToolStripButton)(where, "ToolStripButton9").PerformClick()
            Assert.Single(where.ListModelFormolua)
            Assert.Equal(7, GeneralRule.GetData("Select " & where.GetFormulaField() & " From TaskUnitSchedule Where " & condition).Rows(0)("ظرفیت کل"))

            Ui.Part(Of ToolStripTextBox)(where, "txtSearchName").Text = name
            Ui.Part(Of ToolStripButton)(where, "ToolStripButton1").PerformClick()
            Assert.Equal({"گزارش ذخیره شد"}, Ui.Messages)

            ' A fresh builder finds the saved report through its picker and, asked, restores and shows it.
            Dim again As New UIWhereCondition
            Ui.Show(again)
            again.LoadControl("TaskUnitSchedule")
            Dim reports = Ui.Part(Of ToolStripComboBox)(again, "cmbSearchlist")
            Ui.OnDialog(Of FrmReportSearch)(
                Sub(picker)
                    Dim saved = CType(Ui.Part(Of GridControl)(picker, "GridControl1").DataSource, IEnumerable).Cast(Of SelnoFenReport).ToList()
                    Ui.Part(Of GridView)(picker, "GridView1").FocusedRowHandle = saved.FindIndex(Function(r) r.Description = name)
                    Ui.DoubleClick(Ui.Part(Of GridControl)(picker, "GridControl1"))
                End Sub)
            Ui.Part(Of ToolStripButton)(again, "ToolStripButton4").PerformClick()
            Assert.EndsWith(":" & name, reports.SelectedItem.ToString())
            Dim shown As String = Nothing
            AddHandler again.ShowReport, Sub(c) shown = c
            Ui.Part(Of ToolStripButton)(again, "ToolStripButton3").PerformClick()
            Assert.Equal(Plain(condition), Plain(shown))
            Assert.Equal(where.GetSelectColumn(), again.GetSelectColumn())
            Assert.Equal("dbo.TaskUnitSchedule.Capacity [ظرفیت کل]", again.GetFormulaField())
            Assert.Equal({"گزارش ذخیره شد", "آیا مطمئن به نمایش مورد انتخاب شده هستید؟"}, Ui.Messages)
        Finally
            Dim clean = TestDatabase.Db()
            For Each report In clean.SelnoFenReports.Where(Function(r) r.Description = name).ToList()
                clean.SelnoFenSelectReports.DeleteAllOnSubmit(report.SelnoFenSelectReports)
                clean.SelnoFenConditionReports.DeleteAllOnSubmit(report.SelnoFenConditionReports)
                clean.SelnoFenFormulaDetails.DeleteAllOnSubmit(report.SelnoFenFormulaDetails)
                clean.SelnoFenReports.DeleteOnSubmit(report)
            Next
            clean.TaskUnitSchedules.DeleteOnSubmit(clean.TaskUnitSchedules.Single(Function(s) s.ID = schedule.ID))
            clean.SubmitChanges()
            Rows.Remove(unit)
        End Try
    End Sub
End Class
