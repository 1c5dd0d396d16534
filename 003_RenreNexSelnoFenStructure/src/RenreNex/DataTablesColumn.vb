' Holds one grid column's settings as plain properties. Only ShowInGrid (False) and ShowInReport
' (True) have explicit defaults; the other properties start as Nothing or False.
Imports RenreNex.SelnoFenStructure
Namespace Global.RenreNex
Public Class DataTablesColumn
    Public Property AddressExp As String
    Public Property SelectExp As String
    Public Property sName As String
    Public Property sTitle As String
    Public Property sType As String
    Public Property bVisible As Boolean
    Public Property ShowInGrid As Boolean = False
    Public Property ShowInReport As Boolean = True
    Public Property IsForignKey As Boolean
    Public Property HtmlData As String
    Public Property ShowInAjaxLoad As Boolean
End Class
End Namespace
