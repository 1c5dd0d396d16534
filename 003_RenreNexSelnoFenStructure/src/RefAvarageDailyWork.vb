''' <summary>
''' Describes, as ClsColumn objects, the columns of a table keyed by course, degree and city that
''' carries a numeric MCoff value. The constructor writes each column's name, label, visibility,
''' grid flag, type and foreign-key flag. SetSetting then fixes the ID column after all of that is
''' done.
''' </summary>
Public Class RefAvarageDailyWork
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Private M_MW_MemberCourse As New ClsColumn
    Private M_MW_MemberDegree As New ClsColumn
    Private M_MCoff As New ClsColumn
    Private M_BI_City As New ClsColumn

    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
        End Set
    End Property
    Public Property MW_MemberDegree() As ClsColumn
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberDegree = value
        End Set
    End Property
    Public Property MCoff() As ClsColumn
        Get
            Return M_MCoff
        End Get
        Set(ByVal value As ClsColumn)
            M_MCoff = value
        End Set
    End Property
    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_City = value
        End Set
    End Property
    Public Sub New()
        ' As in the other column classes, Visible = False here is overridden by SetSetting, which
        ' leaves ID visible but out of the grid.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Course, degree and city are all flagged as foreign keys, so each points at another table
        ' rather than holding a value of its own.
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' MCoff is the only column not flagged as a foreign key. Its type is "numeric", while the
        ' entity stores it as a Double that can hold a fraction.
        With MCoff
            .ColEngName = "MCoff"
            .ColFrsName = "میانگین کارکرد روزانه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The order matters: this call must follow the ID block, otherwise that block's settings
        ' would win.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False 'حتما غیرفعال باشد
        ID.Visible = True 'حتما فعال باشد
    End Sub
End Class
