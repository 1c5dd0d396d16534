''' <summary>
''' Describes the columns of a project report table as ClsColumn objects. Each column carries its
''' column name, a label in Persian script, visibility, a grid flag, a type string and a foreign-key
''' flag. Field initializers create one column object per property before the constructor body runs.
''' The constructor then fills in each column's metadata, and SetSetting runs last to force the
''' final state of the ID column. Callers read or swap the columns through the properties.
''' </summary>
Public Class ProjectNIDReport
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each field is created with New, so the constructor's With blocks never act on Nothing, and
    ''' every instance gets its own set of column objects.
    ''' </summary>
    Private M_ID As New ClsColumn
    Private M_ProjectNID As New ClsColumn
    Private M_ReportTxt As New ClsColumn
    Private M_Modifier As New ClsColumn
    Private M_ModifiedDate As New ClsColumn
    Private M_Creator As New ClsColumn
    Private M_CreatedDate As New ClsColumn
    Private M_BI_ProjectNIDReportType As New ClsColumn

    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property
    Public Property ReportTxt() As ClsColumn
        Get
            Return M_ReportTxt
        End Get
        Set(ByVal value As ClsColumn)
            M_ReportTxt = value
        End Set
    End Property
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    Public Property BI_ProjectNIDReportType() As ClsColumn
        Get
            Return M_BI_ProjectNIDReportType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ProjectNIDReportType = value
        End Set
    End Property

    Public Sub New()
        ' ID starts hidden here, but SetSetting at the end of the constructor sets Visible back to
        ' True and ShowInGrid to False. The final state is a visible column that is kept out of
        ' the grid.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ReportTxt
            .ColEngName = "ReportTxt"
            .ColFrsName = "گزارش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Modifier and ModifiedDate never set ShowInGrid, so they keep whatever ClsColumn gives by
        ' default, unlike the other visible columns.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Dates are typed "string", which matches the String date properties of the entity class.
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_ProjectNIDReportType
            .ColEngName = "BI_ProjectNIDReportType"
            .ColFrsName = "نوع گزارش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' This call must stay after the With blocks; if it ran earlier, the ID block's Visible =
        ' False would overwrite the forced value.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Called only from the constructor, it pins the ID column to visible but absent from the grid,
    ''' regardless of what the ID block above set.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False 'حتما غیرفعال باشد
        ID.Visible = True 'حتما فعال باشد
    End Sub
End Class
