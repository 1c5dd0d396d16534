' Lays out the columns of a project gift record for BaseDataInfo as ClsColumn descriptors. The
' foreign-key columns are ProjectNID, MemberCore, MemberCoreSpecialization, Creator,
' MW_MemberCourse, MW_MemberTask and MW_ProjectGiftType. Each field is created at declaration. The
' constructor then gives every column an English name, a Persian caption, a data kind and its
' foreign-key and visibility flags, and SetSetting adjusts ID last. The date, letter and comment
' columns are of string kind, and all the others are numeric.
Option Explicit On
Option Strict On
Public Class MemberCoreProjectGift
    Inherits RenreNex.BaseDataInfo

#Region "Columb"
    ''' <summary>
    ''' Each property returns the stored ClsColumn itself. Flags changed through it persist on this
    ''' instance, and assigning a new ClsColumn drops the constructor's settings for that column.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Created with New at declaration, like every M_ field in this class, so the constructor's
    ''' With blocks always have an object to configure.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectNID = Value
        End Set
    End Property
    Private M_ProjectNID As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCore = Value
        End Set
    End Property
    Private M_MemberCore As New ClsColumn
    Public Property MemberCoreSpecialization() As ClsColumn
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCoreSpecialization = Value
        End Set
    End Property
    Private M_MemberCoreSpecialization As New ClsColumn

    ''' <summary>
    ''' UsedInfo, MW_ProjectGiftType and MaxMetraj have descriptors in this class but no matching
    ''' property in MemberCoreProjectGiftEntity, which holds the rest of these columns.
    ''' </summary>
    Public Property UsedInfo() As ClsColumn
        Get
            Return M_UsedInfo
        End Get
        Set(ByVal Value As ClsColumn)
            M_UsedInfo = Value
        End Set
    End Property
    Private M_UsedInfo As New ClsColumn

    Public Property TaskCountValue() As ClsColumn
        Get
            Return M_TaskCountValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_TaskCountValue = Value
        End Set
    End Property
    Private M_TaskCountValue As New ClsColumn
    Public Property CapacityValue() As ClsColumn
        Get
            Return M_CapacityValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_CapacityValue = Value
        End Set
    End Property
    Private M_CapacityValue As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As ClsColumn)
            M_Creator = Value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    ''' <summary>
    ''' MemberCoreSpecialization, Modifier and ModifiedDate are, along with ID, the columns set
    ''' Visible False. SetSetting switches only ID back on.
    ''' </summary>
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property

    Private M_Modifier As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Public Property LetterNo() As ClsColumn
        Get
            Return M_LetterNo
        End Get
        Set(ByVal Value As ClsColumn)
            M_LetterNo = Value
        End Set
    End Property
    Private M_LetterNo As New ClsColumn
    Public Property LetterDate() As ClsColumn
        Get
            Return M_LetterDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_LetterDate = Value
        End Set
    End Property
    Private M_LetterDate As New ClsColumn
    Public Property UserComment() As ClsColumn
        Get
            Return M_UserComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_UserComment = Value
        End Set
    End Property
    Private M_UserComment As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_MemberCourse = Value
        End Set
    End Property
    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberTask() As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_MemberTask = Value
        End Set
    End Property
    Private M_MW_MemberTask As New ClsColumn
    Public Property MW_ProjectGiftType() As ClsColumn
        Get
            Return M_MW_ProjectGiftType
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_ProjectGiftType = Value
        End Set
    End Property
    Private M_MW_ProjectGiftType As New ClsColumn

    Public Property MaxMetraj() As ClsColumn
        Get
            Return M_MaxMetraj
        End Get
        Set(ByVal Value As ClsColumn)
            M_MaxMetraj = Value
        End Set
    End Property
    Private M_MaxMetraj As New ClsColumn

#End Region

    ''' <summary>
    ''' Each With block touches only its own column, so the blocks can be reordered freely. Only
    ''' SetSetting has to stay after the ID block, because it overrides that block's Visible value.
    ''' </summary>
    Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With
        ' ProjectNID and MemberCore are visible, grid-shown foreign keys of numeric kind. Their
        ' values are Decimal in the entity.
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' MemberCoreSpecialization is a hidden foreign key with no ShowInGrid value, and its
        ' caption repeats the English name where its neighbours use Persian.
        With MemberCoreSpecialization
            .ColEngName = "MemberCoreSpecialization"
            .ColFrsName = "MemberCoreSpecialization"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With UsedInfo
            .ColEngName = "UsedInfo"
            .ColFrsName = "اطلاعات استفاده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' TaskCountValue and CapacityValue are both numeric here, but the entity stores
        ' TaskCountValue as Decimal and CapacityValue as Integer. A value of 2.5 therefore
        ' survives in the first, but the second needs a conversion such as CInt, which gives 2.
        With TaskCountValue
            .ColEngName = "TaskCountValue"
            .ColFrsName = "تعدادکار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CapacityValue
            .ColEngName = "CapacityValue"
            .ColFrsName = "ظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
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
        ' Hidden and given no ShowInGrid value, so the grid setting of this column comes from the
        ' ClsColumn default.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' LetterNo, LetterDate and UserComment are string-kind columns shown in the grid and are
        ' not flagged as keys.
        With LetterNo
            .ColEngName = "LetterNo"
            .ColFrsName = "ش.نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With LetterDate
            .ColEngName = "LetterDate"
            .ColFrsName = "تاریخ نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیحات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MW_MemberCourse, MW_MemberTask and MW_ProjectGiftType are numeric foreign keys shown in
        ' the grid. The entity keeps the first two as Short.
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_ProjectGiftType
            .ColEngName = "MW_ProjectGiftType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The last column configured. It is numeric, not a key, and shown in the grid.
        With MaxMetraj
            .ColEngName = "MaxMetraj"
            .ColFrsName = "حداکثرمتراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Called last so that its ID changes override the ID block: Visible ends up True and
        ' ShowInGrid False.
        SetSetting()

    End Sub

    ''' <summary>
    ''' Holds the display tweaks applied after the column setup. Here it only makes ID visible and
    ''' keeps it out of the grid.
    ''' </summary>
    Private Sub SetSetting()

        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub

End Class
