''' <summary>
''' Plain record for one row of dbo.MemberCoreScoreSanad. No setter validates anything; each one
''' stores the value as given. A new instance holds 0 in numeric fields and Nothing in strings,
''' so an unset ID reads as 0.
''' </summary>
Public Class MemberCoreScoreSanadEntity
    ''' <summary>
    ''' This is the only field with a default value. The setter can replace it, so anything that
    ''' reads TbName gets whatever was last assigned, not necessarily this table name.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreScoreSanad"
    Public Property TbName As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal is a value type, so it can never be Nothing. A row whose ID has not been assigned
    ''' yet is indistinguishable from one whose ID really is 0.
    ''' </summary>
    Private M_ID As Decimal

    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds the member key that the MemberCoreScoreSanad descriptor calls MemberCore and flags as
    ''' a foreign key. Because it is Decimal, it matches ID's type rather than the Int32 user fields
    ''' below.
    ''' </summary>
    Private M_MembeCore As Decimal

    Public Property MembeCore() As Decimal
        Get
            Return M_MembeCore
        End Get
        Set(ByVal Value As Decimal)
            M_MembeCore = Value
        End Set
    End Property
    ''' <summary>
    ''' Int16 accepts -32768 through 32767. Nothing here keeps a percentage within 0 to 100, so a
    ''' value like 150 or -5 is stored unchanged.
    ''' </summary>
    Private M_PercentScore As Int16

    Public Property PercentScore() As Int16
        Get
            Return M_PercentScore
        End Get
        Set(ByVal Value As Int16)
            M_PercentScore = Value
        End Set
    End Property
    ''' <summary>
    ''' Int32 code that the descriptor marks as a foreign key. An unset value reads 0, which is
    ''' indistinguishable from an explicit 0.
    ''' </summary>
    Private M_BI_MemberScoreSanadType As Int32

    Public Property BI_MemberScoreSanadType() As Int32
        Get
            Return M_BI_MemberScoreSanadType
        End Get
        Set(ByVal Value As Int32)
            M_BI_MemberScoreSanadType = Value
        End Set
    End Property
    ''' <summary>
    ''' Modifier and Creator are Int32, while ID and the other keys are Decimal. Converting between
    ''' the two is needed when they are compared or joined.
    ''' </summary>
    Private M_Modifier As Int32

    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Int32)
            M_Modifier = Value
        End Set
    End Property
    ''' <summary>
    ''' Dates are kept as strings with no enforced format. Sorting or comparing them as text gives
    ''' chronological order only if every writer uses the same fixed-width layout.
    ''' </summary>
    Private M_ModifiedDate As String

    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property
    Private M_Creator As Int32

    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Int32)
            M_Creator = Value
        End Set
    End Property
    Private M_CreatedDate As String

    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property
    ''' <summary>
    ''' SanadDate and SanadTime are separate strings. Building a full timestamp means combining and
    ''' parsing both, and either one may be Nothing independently of the other.
    ''' </summary>
    Private M_SanadDate As String

    Public Property SanadDate() As String
        Get
            Return M_SanadDate
        End Get
        Set(ByVal Value As String)
            M_SanadDate = Value
        End Set
    End Property
    Private M_SanadTime As String

    Public Property SanadTime() As String
        Get
            Return M_SanadTime
        End Get
        Set(ByVal Value As String)
            M_SanadTime = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored as free text next to Creator and Modifier. Nothing in this class ties the name to
    ''' either user number, so changing one does not update the other.
    ''' </summary>
    Private M_UserFullName As String

    Public Property UserFullName() As String
        Get
            Return M_UserFullName
        End Get
        Set(ByVal Value As String)
            M_UserFullName = Value
        End Set
    End Property
    ''' <summary>
    ''' Decimal key that the descriptor flags as a foreign key and shows in the grid.
    ''' </summary>
    Private M_ProjectNID As Decimal

    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectNID = Value
        End Set
    End Property
    ''' <summary>
    ''' The descriptor marks this as a foreign key but hides it from both the form and the grid.
    ''' </summary>
    Private M_MemberCoreSpecialization As Decimal

    Public Property MemberCoreSpecialization() As Decimal
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCoreSpecialization = Value
        End Set
    End Property
    ''' <summary>
    ''' MW_MemberCourse and MW_MemberTask are Int16, narrower than the Decimal keys above. Values
    ''' outside -32768 to 32767 cannot be assigned to them without an overflow on conversion.
    ''' </summary>
    Private M_MW_MemberCourse As Int16

    Public Property MW_MemberCourse() As Int16
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal Value As Int16)
            M_MW_MemberCourse = Value
        End Set
    End Property
    Private M_MW_MemberTask As Int16

    Public Property MW_MemberTask() As Int16
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal Value As Int16)
            M_MW_MemberTask = Value
        End Set
    End Property
End Class

''' <summary>
''' Column metadata for the same table. It has one ClsColumn per column, giving the English name,
''' display caption, visibility, grid display, declared type and foreign-key flag. It carries two
''' more columns than MemberCoreScoreSanadEntity, namely MW_Validation and UserComment.
''' </summary>
Public Class MemberCoreScoreSanad
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each field initializer creates its ClsColumn before the constructor body runs, so the With
    ''' blocks below configure existing objects. Assigning a new ClsColumn through a setter
    ''' afterwards discards that configuration, and the new object keeps only what its creator set.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property
    Private M_MemberCore As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCore = Value
        End Set
    End Property
    Private M_PercentScore As New ClsColumn
    Public Property PercentScore() As ClsColumn
        Get
            Return M_PercentScore
        End Get
        Set(ByVal Value As ClsColumn)
            M_PercentScore = Value
        End Set
    End Property
    Private M_BI_MemberScoreSanadType As New ClsColumn
    Public Property BI_MemberScoreSanadType() As ClsColumn
        Get
            Return M_BI_MemberScoreSanadType
        End Get
        Set(ByVal Value As ClsColumn)
            M_BI_MemberScoreSanadType = Value
        End Set
    End Property
    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As ClsColumn)
            M_Creator = Value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property
    Private M_SanadDate As New ClsColumn
    Public Property SanadDate() As ClsColumn
        Get
            Return M_SanadDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_SanadDate = Value
        End Set
    End Property
    Private M_SanadTime As New ClsColumn
    Public Property SanadTime() As ClsColumn
        Get
            Return M_SanadTime
        End Get
        Set(ByVal Value As ClsColumn)
            M_SanadTime = Value
        End Set
    End Property
    Private M_UserFullName As New ClsColumn
    Public Property UserFullName() As ClsColumn
        Get
            Return M_UserFullName
        End Get
        Set(ByVal Value As ClsColumn)
            M_UserFullName = Value
        End Set
    End Property
    Private M_ProjectNID As New ClsColumn
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectNID = Value
        End Set
    End Property
    Private M_MemberCoreSpecialization As New ClsColumn
    Public Property MemberCoreSpecialization() As ClsColumn
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCoreSpecialization = Value
        End Set
    End Property
    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_MemberCourse = Value
        End Set
    End Property
    Private M_MW_MemberTask As New ClsColumn
    Public Property MW_MemberTask() As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_MemberTask = Value
        End Set
    End Property
    Private M_MW_Validation As New ClsColumn
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_Validation = Value
        End Set
    End Property
    Private M_UserComment As New ClsColumn
    Public Property UserComment() As ClsColumn
        Get
            Return M_UserComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_UserComment = Value
        End Set
    End Property
    ''' <summary>
    ''' Fills in every descriptor in declaration order and then calls SetSetting. ShowInGrid is
    ''' never set here for ID, Modifier, ModifiedDate, Creator or CreatedDate, so those columns keep
    ''' whatever ClsColumn starts with until SetSetting or a caller changes them.
    ''' </summary>
    Public Sub New()
        ' Visible is set to False here but does not last. SetSetting runs at the end of the
        ' constructor and sets it to True.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' IsForignKey is True for seven columns: MemberCore, BI_MemberScoreSanadType, ProjectNID,
        ' MemberCoreSpecialization, MW_MemberCourse, MW_MemberTask and MW_Validation. All the
        ' other columns set it to False.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.PercentScore
            .ColEngName = "PercentScore"
            .ColFrsName = "درصدامتیاز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.BI_MemberScoreSanadType
            .ColEngName = "BI_MemberScoreSanadType"
            .ColFrsName = "نوع سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The descriptor declares SanadDate as "numeric", while MemberCoreScoreSanadEntity holds
        ' it as a String. Any code that reads DefineType sees the descriptor's value, not the
        ' entity's type.
        With Me.SanadDate
            .ColEngName = "SanadDate"
            .ColFrsName = "تاریخ سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.SanadTime
            .ColEngName = "SanadTime"
            .ColFrsName = "ساعت سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.UserFullName
            .ColEngName = "UserFullName"
            .ColFrsName = "کاربرسند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کد نوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' This is the only column whose caption is the same as its English name. With both Visible
        ' and ShowInGrid False, it stays hidden in both places.
        With Me.MemberCoreSpecialization
            .ColEngName = "MemberCoreSpecialization"
            .ColFrsName = "MemberCoreSpecialization"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' MW_Validation and UserComment are configured like the other columns, but
        ' MemberCoreScoreSanadEntity has no properties for them. Values for these two can only
        ' come from somewhere other than that entity.
        With Me.MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیح"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        SetSetting()
    End Sub

    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
