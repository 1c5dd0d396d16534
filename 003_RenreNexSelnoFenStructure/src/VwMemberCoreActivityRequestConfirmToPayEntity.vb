''' <summary>
''' Holds three string fields from the dbo.VwMemberCoreActivityRequestConfirmToPay view, and a
''' descriptor class gives each of them a ClsColumn. The descriptors take all their settings from
''' initializers, because SetSetting is empty.
''' </summary>
Public Class VwMemberCoreActivityRequestConfirmToPayEntity
    Public Property TbName() As String = "dbo.VwMemberCoreActivityRequestConfirmToPay"
    Public Property FinalDate() As String
    Public Property MW_ProjectStatuse() As String
    Public Property NID() As String
End Class
Public Class VwMemberCoreActivityRequestConfirmToPay
    Inherits BaseDataInfo
    ''' <summary>
    ''' FinalDate and NID are visible and shown in the grid, and each has a ColFrsName that differs
    ''' from its ColEngName. MW_ProjectStatuse is hidden and leaves ShowInGrid at whatever ClsColumn
    ''' defaults to.
    ''' </summary>
    Public Property FinalDate() As New ClsColumn With {.ColEngName = "FinalDate", .ColFrsName = "تاریخ مهرسبز", .Visible = true, .ShowInGrid = true, .DefineType = "string", .IsForignKey = false}
    Public Property MW_ProjectStatuse() As New ClsColumn With {.ColEngName = "MW_ProjectStatuse", .ColFrsName = "MW_ProjectStatuse", .Visible = false, .DefineType = "string", .IsForignKey = false}
    Public Property NID() As New ClsColumn With {.ColEngName = "NID", .ColFrsName = "کدنوسازی", .Visible = true, .ShowInGrid = true, .DefineType = "string", .IsForignKey = false}
    Public Sub New()
        SetSetting()
    End Sub
    Private Sub SetSetting()

    End Sub
End Class
