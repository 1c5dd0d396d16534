' Holds one column's metadata as plain settable properties. By default a column is typed "string",
' hidden from view, grid and Ajax load, shown in reports, and neither virtual nor a formula.
Imports RenreNex.SelnoFenStructure
Namespace Global.RenreNex
Public Class ClsColumn

#Region "Properties"
    Public Property ColEngName As String
    Public Property ColFrsName As String
    Public Property DefineType As String = "string"
    Public Property Visible As Boolean = False
    Public Property ShowInGrid As Boolean = False
    Public Property IsForignKey As Boolean
    Public Property ReportVisible As Boolean = True
    Public Property IsVirtualField As Boolean = False
    Public Property ShowInAjaxLoad As Boolean = False
    Public Property Is_Formula As Boolean = False
    Public Property AlisName As String = ""

#End Region

End Class
End Namespace
