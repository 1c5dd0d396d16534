Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports UISelnoFenLoader

''' <summary>The formula editor over a list of fields, on a real form.</summary>
Public Class FormulaTests
    Implements IDisposable

    Private ReadOnly Ui As New Ui

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Dispose()
    End Sub

    <Fact>
    Public Sub FrmFormulaKeepsEachTermAddedInItsOrder()
        Dim fields As New DataTable
        fields.Columns.Add("ColEngName")
        fields.Columns.Add("ColFrsName")
        fields.Rows.Add("dbo.TaskUnitSchedule.Capacity", "ظرفیت")
        fields.Rows.Add("dbo.TaskUnitSchedule.AqCapacity", "ظرفیت مانده")
        Using formula As New FrmFormula With {.ListField = fields, .ListFormolaModel = New List(Of FormolaModel)}
            formula.Show()
            Ui.Part(Of GridView)(formula, "GridView3").FocusedRowHandle = 0
            Ui.Part(Of ComboBox)(formula, "CmbOpertion").SelectedIndex = 2
            For term = 1 To 3
                Ui.Part(Of SimpleButton)(formula, "SimpleButton5").PerformClick()
            Next
            Ui.Part(Of TextBox)(formula, "TxtTitle").Text = "مکعب"
            Ui.Part(Of SimpleButton)(formula, "SimpleButton3").PerformClick()
            Dim cube = formula.ListFormolaModel.Single()
            Assert.Equal("ظرفیت * ظرفیت * ظرفیت", cube.FormulaFrsName.Trim())
            Assert.Equal("dbo.TaskUnitSchedule.Capacity* dbo.TaskUnitSchedule.Capacity* dbo.TaskUnitSchedule.Capacity", String.Concat(cube.FormulaExpression.Keys).Trim())
            ' A term taken out of the middle and another put in: the new one comes last.
            Ui.Part(Of ComboBox)(formula, "CmbOpertion").SelectedIndex = 1
            For Each field In {0, 1, 0}
                Ui.Part(Of GridView)(formula, "GridView3").FocusedRowHandle = field
                Ui.Part(Of SimpleButton)(formula, "SimpleButton5").PerformClick()
            Next
            Ui.Part(Of GridView)(formula, "GridView1").FocusedRowHandle = 1
            Ui.Part(Of SimpleButton)(formula, "SimpleButton1").PerformClick()
            Ui.Part(Of ComboBox)(formula, "CmbOpertion").SelectedIndex = 2
            Ui.Part(Of GridView)(formula, "GridView3").FocusedRowHandle = 1
            Ui.Part(Of SimpleButton)(formula, "SimpleButton5").PerformClick()
            Ui.Part(Of TextBox)(formula, "TxtTitle").Text = "مانده"
            Ui.Part(Of SimpleButton)(formula, "SimpleButton3").PerformClick()
            Assert.Equal("ظرفیت - ظرفیت * ظرفیت مانده", formula.ListFormolaModel(1).FormulaFrsName.Trim())
        End Using
        Assert.Empty(Ui.Messages)
    End Sub
End Class
