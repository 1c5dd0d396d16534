' Declares the column metadata for a holiday table with a numeric key and two text columns, a
' holiday date and a year. The constructor fills each ClsColumn and then calls SetSetting to
' finalize the key.
#Region "BI_StatHoliday Class"
Public Class BI_StatHoliday
    Inherits BaseDataInfo

#Region "Property"

    Public Property ID As ClsColumn

    Public Property StatHoliday As ClsColumn

    Public Property Year As ClsColumn


#End Region

#Region "New"
    Public Sub New()
        ID = New ClsColumn
        StatHoliday = New ClsColumn
        Year = New ClsColumn

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With StatHoliday
            .ColEngName = "StatHoliday"
            .ColFrsName = "تاریخ"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Year
            .ColEngName = "Year"
            .ColFrsName = "سال"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Runs after the With blocks so that its Visible = True on ID overrides the False set
        ' above.
        SetSetting()
    End Sub
#End Region
    Private Sub SetSetting()
        ID.ShowInGrid = False

        ID.Visible = True
    End Sub
End Class

#End Region
