''' <summary>
''' Holds metadata for the SchduleSendInformation table. SchduleSendInformationEntity is a plain row
''' with TbName defaulting to "dbo.SchduleSendInformation". SchduleSendInformation keeps one
''' ClsColumn per field, and its constructor sets each column's names, visibility, grid display,
''' type and foreign-key flag. The column class has three columns, BeginTime, EndTime and
''' AqCapacity, for which no entity property shares the ColEngName. As in the other column classes,
''' SetSetting runs at the end of the constructor and overrides the ID column.
''' </summary>
Public Class SchduleSendInformationEntity
    Public Property TbName As String = "dbo.SchduleSendInformation"
    Public Property ID() As Integer
    Public Property Description() As String
    ''' <summary>
    ''' Dates come in pairs: FromDate and EndDate are strings, while EngFromDate and EngEndDate hold
    ''' typed Date values.
    ''' </summary>
    Public Property FromDate() As String
    Public Property EngFromDate() As Date
    Public Property EndDate() As String
    Public Property EngEndDate() As Date
    Public Property CountDay() As Integer
    Public Property Capacity() As Integer
    Public Property CreatedDate() As String
    Public Property Creator() As Integer
    Public Property ModifiedDate() As String
    Public Property Modifier() As Integer
    ''' <summary>
    ''' MW_Validation is a Short, narrower than the Integer used for Creator and Modifier.
    ''' </summary>
    Public Property MW_Validation() As Short
End Class
Public Class SchduleSendInformation
    Inherits BaseDataInfo

    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property


    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property

    Private M_FromDate As New ClsColumn
    Public Property FromDate() As ClsColumn
        Get
            Return M_FromDate
        End Get
        Set(value As ClsColumn)
            M_FromDate = value
        End Set
    End Property

    ''' <summary>
    ''' The time of day is held apart from the date: BeginTime and EndTime are separate string
    ''' columns, configured right after FromDate and EndDate in the constructor.
    ''' </summary>
    Private M_BeginTime As New ClsColumn
    Public Property BeginTime() As ClsColumn
        Get
            Return M_BeginTime
        End Get
        Set(value As ClsColumn)
            M_BeginTime = value
        End Set
    End Property

    Private M_EngFromDate As New ClsColumn
    Public Property EngFromDate() As ClsColumn
        Get
            Return M_EngFromDate
        End Get
        Set(value As ClsColumn)
            M_EngFromDate = value
        End Set
    End Property

    Private M_EndDate As New ClsColumn
    Public Property EndDate() As ClsColumn
        Get
            Return M_EndDate
        End Get
        Set(value As ClsColumn)
            M_EndDate = value
        End Set
    End Property

    Private M_EndTime As New ClsColumn
    Public Property EndTime() As ClsColumn
        Get
            Return M_EndTime
        End Get
        Set(value As ClsColumn)
            M_EndTime = value
        End Set
    End Property

    Private M_EngEndDate As New ClsColumn
    Public Property EngEndDate() As ClsColumn
        Get
            Return M_EngEndDate
        End Get
        Set(value As ClsColumn)
            M_EngEndDate = value
        End Set
    End Property

    Private M_CountDay As New ClsColumn
    Public Property CountDay() As ClsColumn
        Get
            Return M_CountDay
        End Get
        Set(value As ClsColumn)
            M_CountDay = value
        End Set
    End Property

    Private M_Capacity As New ClsColumn
    Public Property Capacity() As ClsColumn
        Get
            Return M_Capacity
        End Get
        Set(ByVal value As ClsColumn)
            M_Capacity = value
        End Set
    End Property

    Private M_AqCapacity As New ClsColumn
    Public Property AqCapacity() As ClsColumn
        Get
            Return M_AqCapacity
        End Get
        Set(value As ClsColumn)
            M_AqCapacity = value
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


    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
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

    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property


    Private M_MW_Validation As New ClsColumn
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property

    ''' <summary>
    ''' Each With block writes into the ClsColumn already created by its field initialiser; writing
    ''' Me. before the property or leaving it out reaches the same column.
    ''' </summary>
    Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' From here on most columns set ShowInGrid explicitly; ID, EngFromDate, EngEndDate and
        ' Modifier leave it at whatever ClsColumn starts with, though SetSetting later fixes it
        ' for ID.
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.FromDate
            .ColEngName = "FromDate"
            .ColFrsName = "تاریخ شروع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.BeginTime
            .ColEngName = "BeginTime"
            .ColFrsName = "ساعت شروع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' EngFromDate and EngEndDate are hidden and typed numeric, while the string FromDate and
        ' EndDate form the visible pair shown in the grid.
        With EngFromDate
            .ColEngName = "EngFromDate"
            .ColFrsName = "EngFromDate"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.EndDate
            .ColEngName = "EndDate"
            .ColFrsName = "تاریخ پایان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.EndTime
            .ColEngName = "EndTime"
            .ColFrsName = "ساعت پایان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.EngEndDate
            .ColEngName = "EngEndDate"
            .ColFrsName = "EngEndDate"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' CountDay and ModifiedDate are the only columns switched off explicitly for both Visible
        ' and ShowInGrid.
        With Me.CountDay
            .ColEngName = "CountDay"
            .ColFrsName = "تعدادروز"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.Capacity
            .ColEngName = "Capacity"
            .ColFrsName = "ظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' AqCapacity is configured exactly like Capacity, visible, shown in the grid and numeric,
        ' so both get the same display treatment.
        With Me.AqCapacity
            .ColEngName = "AqCapacity"
            .ColFrsName = "ظرفیت رزرو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Creator and MW_Validation are the only columns in this class marked IsForignKey True;
        ' Modifier, though paired with Creator, is not.
        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Modifier is hidden but leaves ShowInGrid untouched, unlike ModifiedDate just above it.
        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Runs last so ID ends with Visible True and ShowInGrid False, overriding the Visible
        ' False set at the top.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Adjusts only ID; every other column keeps what the constructor gave it.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
