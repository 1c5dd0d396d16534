''' <summary>
''' Holds one setting-to-request-type record as typed values. The constructor sets TbName to the
''' schema-qualified table name, and all three integer fields start at 0 until assigned.
''' </summary>
Public Class ESISanadSettingReqEntity
    Private M_TbName As String
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Sub New()
        M_TbName = "dbo.ESISanadSettingReq"
    End Sub

    Private M_ID As Int32
    Public Property ID As Int32
        Get
            Return M_ID
        End Get
        Set(ByVal value As Int32)
            M_ID = value
        End Set
    End Property

    Private M_ESISanadSetting As Int32
    Public Property ESISanadSetting As Int32
        Get
            Return M_ESISanadSetting
        End Get
        Set(ByVal value As Int32)
            M_ESISanadSetting = value
        End Set
    End Property

    ''' <summary>
    ''' BI_ProjectReqType is Int32 here, as it is in ESISanadSettingSplitEntity, so both hold the
    ''' same range of values.
    ''' </summary>
    Private M_BI_ProjectReqType As Int32
    Public Property BI_ProjectReqType As Int32
        Get
            Return M_BI_ProjectReqType
        End Get
        Set(ByVal value As Int32)
            M_BI_ProjectReqType = value
        End Set
    End Property

End Class
