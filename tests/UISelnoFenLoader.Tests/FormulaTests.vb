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
    Public Sub FrmFormulaTakesAFieldAgainWithTheSameOperator()
        Dim fields As New DataTable
        fields.Columns.Add("ColEngName")
        fields.Columns.Add("ColFrsName")
        fields.Rows.Add("dbo.TaskUnitSchedule.Capacity", "ظرفیت")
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
        End Using
        Assert.Empty(Ui.Messages)
    End Sub
End Class
