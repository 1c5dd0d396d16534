Imports BussinessLayer
''' <summary>
''' The saved-report picker of UIWhereCondition: lists the saved reports, and a double-click or
''' Enter on one closes the window with OK and gives the report's name in SelnoFenSearchName.
''' </summary>
Public Class FrmReportSearch
    Inherits DevExpress.XtraEditors.XtraForm
    Friend WithEvents GridControl1 As New DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As New DevExpress.XtraGrid.Views.Grid.GridView
    Public Property SelnoFenSearchName As String

    Public Sub New()
        Dim ColDescription As New DevExpress.XtraGrid.Columns.GridColumn
        ColDescription.Caption = "نام گزارش"
        ColDescription.FieldName = "Description"
        ColDescription.Visible = True
        ColDescription.VisibleIndex = 0
        Dim ColCreatedDate As New DevExpress.XtraGrid.Columns.GridColumn
        ColCreatedDate.Caption = "تاریخ ایجاد"
        ColCreatedDate.FieldName = "CreatedDate"
        ColCreatedDate.Visible = True
        ColCreatedDate.VisibleIndex = 1
        GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {ColDescription, ColCreatedDate})
        GridView1.GridControl = GridControl1
        GridView1.OptionsBehavior.Editable = False
        GridView1.OptionsView.ShowAutoFilterRow = True
        GridView1.OptionsView.ShowGroupPanel = False
        GridControl1.MainView = GridView1
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView1})
        GridControl1.Dock = DockStyle.Fill
        Controls.Add(GridControl1)
        ClientSize = New Size(500, 400)
        RightToLeft = Windows.Forms.RightToLeft.Yes
        StartPosition = FormStartPosition.CenterParent
        Text = "جستجوی گزارش"
    End Sub

    Private Sub FrmReportSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GridControl1.DataSource = New BussinessLayer.SelnoFenReportLayer(1).FindAll.ToList
        Catch ex As Exception
            GeneralObject.showEx(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        ' With no focused row, or a mouse double-click off the data rows, the window stays open.
        If TypeOf e Is MouseEventArgs AndAlso Not GridView1.CalcHitInfo(CType(e, MouseEventArgs).Location).InDataRow Then Exit Sub
        If GridView1.GetFocusedRow Is Nothing Then Exit Sub
        SelnoFenSearchName = GridView1.GetFocusedRow.Description
        DialogResult = DialogResult.OK
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Enter Then GridControl1_DoubleClick(Nothing, Nothing)
    End Sub
End Class
