''' <summary>
''' Describes the column layout of one table as a set of ClsColumn objects: an ID, five foreign-key
''' columns, a FromDate/ToDate pair and two default counts. The constructor gives each column its
''' name, display title, type and foreign-key flag. It then calls SetSetting, which calls
''' CustomeColumn, and these overwrite the visibility flags. GeneralObjects reads the public
''' properties by reflection to build select lists and left joins. The inherited FilterColumn
''' decides which of those properties are included.
''' </summary>
Public Class BI_MemberCapacity
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each backing field starts as its own ClsColumn instance, so the With blocks in New can
    ''' configure every column without creating or null-checking it first.
    ''' </summary>
    Private M_ID As New ClsColumn
    Private M_MW_MemberDegree As New ClsColumn
    Private M_BI_City As New ClsColumn
    Private M_MW_MemberCourse As New ClsColumn
    Private M_MW_MemberTask As New ClsColumn
    Private M_MW_ESIType As New ClsColumn
    Private M_FromDate As New ClsColumn
    Private M_ToDate As New ClsColumn
    Private M_DefaultCapacity As New ClsColumn
    Private M_DefaultTaskCount As New ClsColumn
    ''' <summary>
    ''' Turns on grid, report and general visibility for every column except ID. It runs last in
    ''' construction, so it overrides the Visible = False given to the five foreign-key columns in
    ''' New. As a result, FilterColumn accepts all of them in both normal and report mode.
    ''' </summary>
    Private Sub CustomeColumn()
        Me.BI_City.ShowInGrid = True
        Me.BI_City.ReportVisible = True
        Me.BI_City.Visible = True

        Me.MW_MemberTask.ShowInGrid = True
        Me.MW_MemberTask.ReportVisible = True
        Me.MW_MemberTask.Visible = True
        Me.MW_MemberDegree.ShowInGrid = True
        Me.MW_MemberDegree.ReportVisible = True
        Me.MW_MemberDegree.Visible = True
        Me.MW_MemberCourse.ShowInGrid = True
        Me.MW_MemberCourse.ReportVisible = True
        Me.MW_MemberCourse.Visible = True
        MW_ESIType.ShowInGrid = True
        MW_ESIType.ReportVisible = True
        MW_ESIType.Visible = True
        FromDate.ShowInGrid = True
        FromDate.ReportVisible = True
        FromDate.Visible = True
        ToDate.ShowInGrid = True
        ToDate.ReportVisible = True
        ToDate.Visible = True
        DefaultCapacity.ShowInGrid = True
        DefaultCapacity.ReportVisible = True
        DefaultCapacity.Visible = True
        DefaultTaskCount.ShowInGrid = True
        DefaultTaskCount.ReportVisible = True
        DefaultTaskCount.Visible = True
    End Sub
    ''' <summary>
    ''' GetListOfColumns enumerates these public properties, so each one becomes a candidate SELECT
    ''' column. A setter swaps in the caller's ClsColumn, and this class does not reapply its
    ''' settings to the new object.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = Value
        End Set
    End Property

    Public Property MW_MemberDegree() As ClsColumn
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberDegree = Value
        End Set
    End Property
    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_City = Value
        End Set
    End Property
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = Value
        End Set
    End Property
    Public Property MW_MemberTask() As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberTask = Value
        End Set
    End Property
    Public Property MW_ESIType() As ClsColumn
        Get
            Return M_MW_ESIType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ESIType = Value
        End Set
    End Property

    Public Property FromDate() As ClsColumn
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As ClsColumn)
            M_FromDate = Value
        End Set
    End Property

    Public Property ToDate() As ClsColumn
        Get
            Return M_ToDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ToDate = Value
        End Set
    End Property

    Public Property DefaultCapacity() As ClsColumn
        Get
            Return M_DefaultCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_DefaultCapacity = value
        End Set
    End Property

    Public Property DefaultTaskCount() As ClsColumn
        Get
            Return M_DefaultTaskCount
        End Get
        Set(ByVal value As ClsColumn)
            M_DefaultTaskCount = Value
        End Set
    End Property

    ''' <summary>
    ''' ColEngName becomes the SQL column name and alias in GetListOfColumns. For a foreign key it
    ''' also becomes the join alias and the ListOfForeignKey key. ColFrsName becomes the column
    ''' title (sTitle).
    ''' </summary>
    Public Sub New()
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Because IsForignKey is True, GetListOfColumns adds a left join aliased MW_MemberDegree
        ' on MW_MemberDegree.ID = <own table>.MW_MemberDegree. If the joined table has a display
        ' column, that column replaces this raw one under the same alias.
        With Me.MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
            ' This False is temporary; CustomeColumn sets Visible back to True before construction
            ' ends.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_ESIType
            .ColEngName = "MW_ESIType"
            .ColFrsName = "مهندس کاردان"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.FromDate
            .ColEngName = "FromDate"
            .ColFrsName = "از تاریخ"
            .Visible = True
            ' DefineType is copied unchanged into the column's sType, so this value is what
            ' consumers of the column list see for the date columns.
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.ToDate
            .ColEngName = "ToDate"
            .ColFrsName = "تا تاریخ"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.DefaultCapacity
            .ColEngName = "DefaultCapacity"
            .ColFrsName = "ظرفیت پیشفرض"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.DefaultTaskCount
            .ColEngName = "DefaultTaskCount"
            .ColFrsName = "تعداد کار پیش فرض"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Must stay the last statement: SetSetting and CustomeColumn overwrite visibility flags
        ' assigned above, and calling it earlier would leave the foreign-key columns hidden.
        SetSetting()
    End Sub
    ''' <summary>
    ''' ID stays out of the grid but has Visible = True, so FilterColumn still keeps it in
    ''' non-report column lists. Its ReportVisible is not set here, so report mode relies on
    ''' whatever ClsColumn starts with.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
        CustomeColumn()
    End Sub
End Class
