''' <summary>
''' Describes the columns of one record as ClsColumn objects, one per property, each created when
''' the instance is built and then named, labelled and flagged in the constructor. Each column gets
''' an internal name matching its property in ColEngName, Persian display text in ColFrsName, a
''' DefineType of numeric or string, and Visible, ShowInGrid and IsForignKey flags. The constructor
''' configures every column first and calls SetSetting last, so SetSetting's values for ID are the
''' ones that remain. Three columns, BI_City, BI_GasPipeType and MW_MemberDegree, are flagged as
''' foreign keys.
''' </summary>
Public Class ESIGasLimitionPackageCoff
    Inherits BaseDataInfo
    ''' <summary>
    ''' Field initializers create each ClsColumn before the constructor body runs, so the With
    ''' blocks in New always find an object to configure.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The setter replaces the whole ClsColumn, and a replacement does not receive the names and
    ''' flags New assigned. Whoever supplies it must configure it, or the column loses that
    ''' metadata.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' FromDate and EndDate are declared as string columns, so dates travel as text, and nothing
    ''' here checks that EndDate falls after FromDate.
    ''' </summary>
    Private M_FromDate As New ClsColumn
    Public Property FromDate() As ClsColumn
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As ClsColumn)
            M_FromDate = value
        End Set
    End Property

    Private M_EndDate As New ClsColumn
    Public Property EndDate() As ClsColumn
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EndDate = value
        End Set
    End Property

    Private M_BI_City As New ClsColumn
    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_City = value
        End Set
    End Property

    Private M_CoffTask As New ClsColumn
    Public Property CoffTask() As ClsColumn
        Get
            Return M_CoffTask
        End Get
        Set(ByVal value As ClsColumn)
            M_CoffTask = value
        End Set
    End Property

    ''' <summary>
    ''' CoffTask and CoffCap are plain numeric values, not foreign keys, and nothing here limits
    ''' their range.
    ''' </summary>
    Private M_CoffCap As New ClsColumn
    Public Property CoffCap() As ClsColumn
        Get
            Return M_CoffCap
        End Get
        Set(ByVal value As ClsColumn)
            M_CoffCap = value
        End Set
    End Property

    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    Private M_BI_GasPipeType As New ClsColumn
    Public Property BI_GasPipeType() As ClsColumn
        Get
            Return M_BI_GasPipeType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_GasPipeType = value
        End Set
    End Property

    Private M_MW_MemberDegree As New ClsColumn
    Public Property MW_MemberDegree() As ClsColumn
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberDegree = value
        End Set
    End Property
    ''' <summary>
    ''' Each ColEngName repeats its property name exactly. Renaming a property therefore does not
    ''' change the column name unless the string is edited too.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FromDate
            .ColEngName = "FromDate"
            .ColFrsName = "شروع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EndDate
            .ColEngName = "EndDate"
            .ColFrsName = "پایان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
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

        With CoffTask
            .ColEngName = "CoffTask"
            .ColFrsName = "ضریب تعداد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With CoffCap
            .ColEngName = "CoffCap"
            .ColFrsName = "ضریب ظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Modifier, ModifiedDate and Creator are Visible but never assign ShowInGrid, so they keep
        ' whatever value a new ClsColumn carries. CreatedDate, by contrast, is set to show in the
        ' grid.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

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
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With BI_GasPipeType
            .ColEngName = "BI_GasPipeType"
            .ColFrsName = "نوع"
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

        SetSetting()
    End Sub

    ''' <summary>
    ''' This is the final pass over ID. It overrides the Visible = False set in New, so after
    ''' construction ID.Visible is True and ID.ShowInGrid is False.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
