' Shared helpers for WinForms/DevExpress screens: they build a timestamp file name from
' GeneralMethods' date and time strings, make grid columns editable or read-only with
' contains-style auto filters, and recolour a control on focus changes. The focus helpers take
' Object and set BackColor late-bound, so the empty Catch blocks silently swallow any failure.
Imports BaseInfo = Bussiness.BaseInfo
Imports Bussiness
Imports DevExpress.XtraEditors

Public Class CommonUtility

    Public Shared Sub SetUpWBT()
        Try
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub SetObjectControlWBT(ByVal PTextBox As TextEdit)
        Try
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The date is split on "/" and the time on ":", giving a_b_c-h_m for date a/b/c and time h:m.
    ''' Either string having fewer parts makes the indexing throw.
    ''' </summary>
    Public Shared Function GetfileName()
        Dim VarDate = GeneralMethods.Today.Split("/")
        Dim VarTime = GeneralMethods.GetSimpleTimeNow.Split(":")

        Return VarDate(0) & "_" & VarDate(1) & "_" & VarDate(2) & "-" & VarTime(0) & "_" & VarTime(1)

    End Function

    Public Shared Sub FilterGridview(ByRef Grdview As DevExpress.XtraGrid.Views.Grid.GridView, PEdit As Boolean)
        Try
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In Grdview.Columns
                col.OptionsColumn.AllowEdit = PEdit
                col.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
            Next
        Catch ex As Exception
        End Try
    End Sub

    Public Shared Sub GotFocuseCollorFull(ByRef PTxtControl As Object)
        Try
            PTxtControl.BackColor = Color.YellowGreen
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The default -1 gives Color.FromArgb(-1), which is opaque white.
    ''' </summary>
    Public Shared Sub LostFocuseCollorFull(ByRef PTxtControl As Object, Optional ByVal PArgb As Integer = -1)
        Try
            PTxtControl.BackColor = Color.FromArgb(PArgb)
        Catch ex As Exception
        End Try
    End Sub

End Class
