''' <summary>
''' Describes the columns of a record pairing a setting with a request type: ID plus two numeric
''' foreign-key columns, ESISanadSetting and BI_ProjectReqType, both shown in the grid. The columns
''' are created at construction and labelled in New. SetSetting runs last, so ID ends up visible but
''' out of the grid.
''' </summary>
Public Class ESISanadSettingReq
    Inherits BaseDataInfo

    Private M_ID As New ClsColumn
    Public Property ID As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Private M_ESISanadSetting As New ClsColumn
    Public Property ESISanadSetting As ClsColumn
        Get
            Return M_ESISanadSetting
        End Get
        Set(ByVal value As ClsColumn)
            M_ESISanadSetting = value
        End Set
    End Property

    Private M_BI_ProjectReqType As New ClsColumn
    Public Property BI_ProjectReqType As ClsColumn
        Get
            Return M_BI_ProjectReqType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ProjectReqType = value
        End Set
    End Property


    ''' <summary>
    ''' The ESISanadSetting column is held as Int32 in ESISanadSettingReqEntity. That is the same
    ''' type as the ID of ESISanadSettingEntity, so the two share one range.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ESISanadSetting
            .ColEngName = "ESISanadSetting"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With BI_ProjectReqType
            .ColEngName = "BI_ProjectReqType"
            .ColFrsName = "نوع درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        SetSetting()
    End Sub

    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
