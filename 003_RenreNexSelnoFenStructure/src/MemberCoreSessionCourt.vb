''' <summary>
''' Plain record for one row of dbo.MemberCoreSessionCourt. The setters store values unchecked. A
''' new instance holds 0 in numeric fields and Nothing in strings, so an unset ID or ParentID reads
''' as 0.
''' </summary>
Public Class MemberCoreSessionCourtEntity
    ''' <summary>
    ''' Default table name, schema-qualified. It can be set per instance, so query code must read
    ''' the property rather than assume this value.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreSessionCourt"
    ''' <summary>
    ''' The getter and setter pass the string through unchanged. Nothing, an empty string or a name
    ''' without a schema is stored as given and read back the same way.
    ''' </summary>
    Public Property TbName As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' This is a Decimal rather than an integer type, so key values are not limited to the Int32
    ''' range. A new instance reads 0 here until the key is assigned.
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
    Private M_ParentID As Decimal

    ''' <summary>
    ''' ParentID has the same Decimal type as ID, so a key can be copied from one to the other
    ''' without conversion. A ParentID of 0 cannot be told apart from a parent that was never set.
    ''' </summary>
    Public Property ParentID() As Decimal
        Get
            Return M_ParentID
        End Get
        Set(ByVal Value As Decimal)
            M_ParentID = Value
        End Set
    End Property
    Private M_OwnerComplainant As Decimal

    ''' <summary>
    ''' This is stored as a Decimal like ID. The metadata class flags the matching column as a
    ''' foreign key, but this property does no lookup and accepts any number.
    ''' </summary>
    Public Property OwnerComplainant() As Decimal
        Get
            Return M_OwnerComplainant
        End Get
        Set(ByVal Value As Decimal)
            M_OwnerComplainant = Value
        End Set
    End Property
    Private M_VerdictComment As String

    ''' <summary>
    ''' Any length of text is kept. No limit or trimming is applied here, so an over-long comment
    ''' stays in the object until some other code writes or rejects it.
    ''' </summary>
    Public Property VerdictComment() As String
        Get
            Return M_VerdictComment
        End Get
        Set(ByVal Value As String)
            M_VerdictComment = Value
        End Set
    End Property
    ''' <summary>
    ''' Dates and times in this record are plain strings. Nothing here parses them or checks their
    ''' format, and an unset one is Nothing.
    ''' </summary>
    Private M_SessionDate As String

    Public Property SessionDate() As String
        Get
            Return M_SessionDate
        End Get
        Set(ByVal Value As String)
            M_SessionDate = Value
        End Set
    End Property
    Private M_BeginTime As String

    ''' <summary>
    ''' BeginTime and EndTime are independent strings, so nothing checks that the end comes after
    ''' the start. Ordinal string comparison only orders them correctly when both use the same fixed
    ''' width: "10:00" sorts before "9:45" because '1' precedes '9'.
    ''' </summary>
    Public Property BeginTime() As String
        Get
            Return M_BeginTime
        End Get
        Set(ByVal Value As String)
            M_BeginTime = Value
        End Set
    End Property
    Private M_EndTime As String

    Public Property EndTime() As String
        Get
            Return M_EndTime
        End Get
        Set(ByVal Value As String)
            M_EndTime = Value
        End Set
    End Property
    Private M_NextSessionDate As String

    ''' <summary>
    ''' Nothing links this to SessionDate. A next date that is earlier than or equal to the session
    ''' date is stored as given.
    ''' </summary>
    Public Property NextSessionDate() As String
        Get
            Return M_NextSessionDate
        End Get
        Set(ByVal Value As String)
            M_NextSessionDate = Value
        End Set
    End Property
    Private M_FileUrl As String

    ''' <summary>
    ''' The text is stored as given. There is no check that it is well formed or that it points at
    ''' an existing file.
    ''' </summary>
    Public Property FileUrl() As String
        Get
            Return M_FileUrl
        End Get
        Set(ByVal Value As String)
            M_FileUrl = Value
        End Set
    End Property
    ''' <summary>
    ''' Int16 code with no range check here; any value from -32768 to 32767 is stored.
    ''' </summary>
    Private M_MW_SessionCourtResultType As Int16

    Public Property MW_SessionCourtResultType() As Int16
        Get
            Return M_MW_SessionCourtResultType
        End Get
        Set(ByVal Value As Int16)
            M_MW_SessionCourtResultType = Value
        End Set
    End Property
    Private M_MemberCore As Decimal

    ''' <summary>
    ''' This is a Decimal like the other key fields. The metadata class flags this column as a
    ''' foreign key and sets it to show in the grid.
    ''' </summary>
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCore = Value
        End Set
    End Property
    ''' <summary>
    ''' Int32, so the largest amount it holds is 2,147,483,647. Converting a larger Long or Decimal
    ''' into it throws OverflowException.
    ''' </summary>
    Private M_FishValue As Int32

    ''' <summary>
    ''' The setter takes Int32, so a caller holding a Decimal amount must convert it first. CInt
    ''' rounds halves to the nearest even integer: 2.5 becomes 2 and 3.5 becomes 4, so a fractional
    ''' amount changes silently.
    ''' </summary>
    Public Property FishValue() As Int32
        Get
            Return M_FishValue
        End Get
        Set(ByVal Value As Int32)
            M_FishValue = Value
        End Set
    End Property
    Private M_PayDateTime As String

    ''' <summary>
    ''' The payment date and time share one string, whereas a session keeps its date in SessionDate
    ''' and its times in BeginTime and EndTime.
    ''' </summary>
    Public Property PayDateTime() As String
        Get
            Return M_PayDateTime
        End Get
        Set(ByVal Value As String)
            M_PayDateTime = Value
        End Set
    End Property
    ''' <summary>
    ''' Kept as a string, so leading zeros and non-digit characters are stored unchanged.
    ''' </summary>
    Private M_RefNoPay As String

    Public Property RefNoPay() As String
        Get
            Return M_RefNoPay
        End Get
        Set(ByVal Value As String)
            M_RefNoPay = Value
        End Set
    End Property
    Private M_MW_CondemnationValidation As Int16

    ''' <summary>
    ''' This is an Int16 code like MW_SessionCourtResultType. A new instance holds 0, so 0 cannot be
    ''' told apart from a value that was never set.
    ''' </summary>
    Public Property MW_CondemnationValidation() As Int16
        Get
            Return M_MW_CondemnationValidation
        End Get
        Set(ByVal Value As Int16)
            M_MW_CondemnationValidation = Value
        End Set
    End Property
    Private M_Modifier As Int32

    ''' <summary>
    ''' This is Int32, while ID is Decimal. Converting a Decimal key into it throws
    ''' OverflowException above 2,147,483,647.
    ''' </summary>
    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Int32)
            M_Modifier = Value
        End Set
    End Property
    Private M_ModifiedDate As String

    ''' <summary>
    ''' Nothing in this class fills ModifiedDate or Modifier on change, so the caller must assign
    ''' both whenever the row is updated.
    ''' </summary>
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property
    Private M_Creator As Int32

    ''' <summary>
    ''' This is Int32 like Modifier, with the same overflow limit when a Decimal value is converted
    ''' into it.
    ''' </summary>
    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Int32)
            M_Creator = Value
        End Set
    End Property
    Private M_CreatedDate As String

    ''' <summary>
    ''' This is a plain string like the other dates. It is not filled automatically when an instance
    ''' is created.
    ''' </summary>
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property
End Class

''' <summary>
''' Column metadata for dbo.MemberCoreSessionCourt. Its column list matches
''' MemberCoreSessionCourtEntity name for name, so adding a column means adding it to both classes.
''' </summary>
Public Class MemberCoreSessionCourt
    Inherits BaseDataInfo

    ''' <summary>
    ''' Column objects exist from field initialization, before Sub New runs. Replacing one through
    ''' its setter discards the settings made below.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The getter returns the same column object on each read. The With blocks in Sub New therefore
    ''' modify the stored object itself, and later reads see those settings.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            ' The setter accepts Nothing. After that, With Me.ID in Sub New or the ID lines in
            ' SetSetting would fail with a NullReferenceException if they ran again.
            M_ID = Value
        End Set
    End Property
    Private M_ParentID As New ClsColumn
    ''' <summary>
    ''' Each metadata property below follows the same pattern: the property name matches the entity
    ''' property of the same name, and the backing field is created during field initialization.
    ''' </summary>
    Public Property ParentID() As ClsColumn
        Get
            Return M_ParentID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ParentID = Value
        End Set
    End Property
    Private M_OwnerComplainant As New ClsColumn
    Public Property OwnerComplainant() As ClsColumn
        Get
            Return M_OwnerComplainant
        End Get
        Set(ByVal Value As ClsColumn)
            M_OwnerComplainant = Value
        End Set
    End Property
    Private M_VerdictComment As New ClsColumn
    Public Property VerdictComment() As ClsColumn
        Get
            Return M_VerdictComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_VerdictComment = Value
        End Set
    End Property
    Private M_SessionDate As New ClsColumn
    Public Property SessionDate() As ClsColumn
        Get
            Return M_SessionDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_SessionDate = Value
        End Set
    End Property
    Private M_BeginTime As New ClsColumn
    Public Property BeginTime() As ClsColumn
        Get
            Return M_BeginTime
        End Get
        Set(ByVal Value As ClsColumn)
            M_BeginTime = Value
        End Set
    End Property
    Private M_EndTime As New ClsColumn
    Public Property EndTime() As ClsColumn
        Get
            Return M_EndTime
        End Get
        Set(ByVal Value As ClsColumn)
            M_EndTime = Value
        End Set
    End Property
    Private M_NextSessionDate As New ClsColumn
    Public Property NextSessionDate() As ClsColumn
        Get
            Return M_NextSessionDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_NextSessionDate = Value
        End Set
    End Property
    Private M_FileUrl As New ClsColumn
    Public Property FileUrl() As ClsColumn
        Get
            Return M_FileUrl
        End Get
        Set(ByVal Value As ClsColumn)
            M_FileUrl = Value
        End Set
    End Property
    Private M_MW_SessionCourtResultType As New ClsColumn
    Public Property MW_SessionCourtResultType() As ClsColumn
        Get
            Return M_MW_SessionCourtResultType
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_SessionCourtResultType = Value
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
    Private M_FishValue As New ClsColumn
    Public Property FishValue() As ClsColumn
        Get
            Return M_FishValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_FishValue = Value
        End Set
    End Property
    Private M_PayDateTime As New ClsColumn
    Public Property PayDateTime() As ClsColumn
        Get
            Return M_PayDateTime
        End Get
        Set(ByVal Value As ClsColumn)
            M_PayDateTime = Value
        End Set
    End Property
    Private M_RefNoPay As New ClsColumn
    Public Property RefNoPay() As ClsColumn
        Get
            Return M_RefNoPay
        End Get
        Set(ByVal Value As ClsColumn)
            M_RefNoPay = Value
        End Set
    End Property
    Private M_MW_CondemnationValidation As New ClsColumn
    Public Property MW_CondemnationValidation() As ClsColumn
        Get
            Return M_MW_CondemnationValidation
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_CondemnationValidation = Value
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
    ''' <summary>
    ''' Sets every column's metadata. Columns with no ShowInGrid assignment keep ClsColumn's
    ''' default, and several display names are left equal to the English name.
    ''' </summary>
    Public Sub New()
        ' ColEngName repeats the property name exactly, which keeps the link to the entity
        ' property of the same name.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Not final: SetSetting at the end of Sub New turns Visible back to True.
            .Visible = False
            ' Only "numeric" and "string" are used as DefineType. "numeric" covers the Decimal,
            ' Int16 and Int32 entity fields alike, so it does not say which .NET type the value
            ' needs.
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' ParentID is visible, but it has no ShowInGrid assignment, so whether it appears in the
        ' grid depends on ClsColumn's default.
        With Me.ParentID
            .ColEngName = "ParentID"
            .ColFrsName = "ParentID"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Hidden, but still flagged as a foreign key.
        With Me.OwnerComplainant
            .ColEngName = "OwnerComplainant"
            .ColFrsName = "OwnerComplainant"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' VerdictComment is the only string column with a Persian display name that is set hidden,
        ' so its label is not shown unless Visible is changed.
        With Me.VerdictComment
            .ColEngName = "VerdictComment"
            .ColFrsName = "شرح جلسه"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' SessionDate, BeginTime, EndTime and NextSessionDate all set both Visible and ShowInGrid
        ' to True, while DefineType "string" matches their string entity fields.
        With Me.SessionDate
            .ColEngName = "SessionDate"
            .ColFrsName = "تاریخ جلسه"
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
        With Me.EndTime
            .ColEngName = "EndTime"
            .ColFrsName = "ساعت پایان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.NextSessionDate
            .ColEngName = "NextSessionDate"
            .ColFrsName = "تاریخ جلسه بعدی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' FileUrl is visible but has no ShowInGrid assignment, unlike the session date and time
        ' columns around it.
        With Me.FileUrl
            .ColEngName = "FileUrl"
            .ColFrsName = "فایل صورتجلسه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' This column is flagged as a foreign key and shown in the grid, while the entity stores
        ' it as an Int16 code.
        With Me.MW_SessionCourtResultType
            .ColEngName = "MW_SessionCourtResultType"
            .ColFrsName = "نتیجه جلسه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' MemberCore is a foreign key that is shown in the grid with a Persian label. Its entity
        ' type is Decimal.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "کارشناس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' FishValue is numeric and shown in the grid. The entity keeps it as Int32, so the
        ' 2,147,483,647 limit applies to whatever this column displays.
        With Me.FishValue
            .ColEngName = "FishValue"
            .ColFrsName = "مبلغ فیش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' PayDateTime is marked "string" to match the single date-and-time string in the entity.
        With Me.PayDateTime
            .ColEngName = "PayDateTime"
            .ColFrsName = "زمان  پرداخت فیش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' RefNoPay is marked "string", consistent with the entity keeping leading zeros and
        ' non-digit characters.
        With Me.RefNoPay
            .ColEngName = "RefNoPay"
            .ColFrsName = "شناسه پرداخت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' This column is hidden, and its display name is left equal to its English name.
        With Me.MW_CondemnationValidation
            .ColEngName = "MW_CondemnationValidation"
            .ColFrsName = "MW_CondemnationValidation"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Modifier and ModifiedDate are visible but have no ShowInGrid assignment, unlike Creator
        ' and CreatedDate below.
        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Unlike the score-record metadata, Creator here is flagged as a foreign key and shown in
        ' the grid.
        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "ثبت کننده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' CreatedDate is shown in the grid as a string, like the other date columns.
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاذیخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Must stay last so its ID values override the With block above.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Final ID settings, the same as for the score-record metadata: visible, but kept out of the
    ''' grid.
    ''' </summary>
    Private Sub SetSetting()
        ' SetSetting runs after every With block, so these two values are the ones left on ID.
        ' Changing ID.Visible or ID.ShowInGrid earlier in Sub New has no lasting effect.
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
