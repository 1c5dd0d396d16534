Imports DataAccessLayer
Imports DevExpress.XtraEditors
Imports UISelnoFenLoader

''' <summary>
''' Deletes on the forms against ESIDB's delete rules (ESIDB.sql): a saved report goes with its
''' rows, a lookup row still in use stays, with the form's own message.
''' </summary>
Public Class EsidbDeleteTests
    Implements IDisposable

    Private ReadOnly Ui As New Ui

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Dispose()
    End Sub

    <Fact>
    Public Sub UIWhereConditionDeletesASavedReportWithItsFieldsConditionsAndFormulas()
        Dim db = TestDatabase.Db()
        Dim report As New SelnoFenReport With {.Description = TestDatabase.Unique("گزارش")}
        report.SelnoFenSelectReports.Add(New SelnoFenSelectReport)
        report.SelnoFenConditionReports.Add(New SelnoFenConditionReport)
        report.SelnoFenFormulaDetails.Add(New SelnoFenFormulaDetail)
        db.SelnoFenReports.InsertOnSubmit(report)
        db.SubmitChanges()

        Dim where As New UIWhereCondition
        Ui.Show(where)
        where.LoadControl("TaskUnitSchedule")
        Ui.Part(Of ToolStripComboBox)(where, "cmbSearchlist").SelectedItem = report.ID & ":" & report.Description
        Ui.Part(Of ToolStripButton)(where, "ToolStripButton2").PerformClick()
        Assert.Equal({"آیا مطمئن به حذف مورد انتخاب شده هستید؟", "گزارش با موفقیت حذف شده است"}, Ui.Messages)
        Dim after = TestDatabase.Db()
        Assert.False(after.SelnoFenReports.Any(Function(r) r.ID = report.ID))
        Assert.False(after.SelnoFenSelectReports.Any(Function(r) r.SelnoFenReport = report.ID))
        Assert.False(after.SelnoFenConditionReports.Any(Function(r) r.SelnoFenReport = report.ID))
        Assert.False(after.SelnoFenFormulaDetails.Any(Function(r) r.SelnoFenReport = report.ID))
    End Sub

    <Fact>
    Public Sub FrmBaseInformationKeepsALookupRowInUseAndSaysWhy()
        Dim db = TestDatabase.Db()
        Dim kind As New BI_ProjectReqType With {.Description = TestDatabase.Unique("نوع درخواست")}
        Dim project As New ProjectNID With {.BI_ProjectReqType1 = kind}
        db.ProjectNIDs.InsertOnSubmit(project)
        db.SubmitChanges()
        Try
            Dim frm As New FrmBaseInformation With {.BIObjectName = "BI_ProjectReqType"}
            Ui.Show()
            frm.Show()
            Application.DoEvents()
            Dim rows = Ui.Part(Of BindingSource)(frm, "BindingSource1")
            rows.Position = rows.List.Cast(Of Object).ToList().FindIndex(Function(r) CInt(r.ID) = kind.ID)
            Ui.Part(Of SimpleButton)(Ui.Part(Of Buttonpanel)(frm, "Buttonpanel1"), "CmdDelete").PerformClick()
            Assert.Equal({"آيا مطمئن به حذف مورد انتخابي هستيد؟", "بدليل داشتن سابقه امكان حذف مورد انتخاب شده وجود ندارد"}, Ui.Messages)
            Assert.True(TestDatabase.Db().BI_ProjectReqTypes.Any(Function(r) r.ID = kind.ID))
            frm.Dispose()
        Finally
            db.ProjectNIDs.DeleteOnSubmit(project)
            db.BI_ProjectReqTypes.DeleteOnSubmit(kind)
            db.SubmitChanges()
        End Try
    End Sub
End Class
