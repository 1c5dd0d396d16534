' Describes several database tables, each as a plain entity class that holds typed row values
' and/or a column-metadata class that inherits BaseDataInfo. Each entity class keeps a TbName that
' defaults to its schema-qualified table name. Each metadata class exposes one ClsColumn per
' field. Its constructor sets each column's ColEngName, ColFrsName label, Visible, ShowInGrid,
' DefineType and IsForignKey, and then calls a private SetSetting as its last step. Because
' SetSetting runs after all the With blocks, its values for ID take effect: ID ends Visible but
' out of the grid. MemberCoreActivityAgentRule is the only metadata class here that has no
' matching entity class.
#Region "ORG9376_Core"

''' <summary>
''' Column metadata for a rule row made of four numeric foreign keys (course, type, task, degree)
''' and two numeric ranges, FromMetraj/ToMetraj and FromFloor/ToFloor.
''' </summary>
Public Class MemberCoreActivityAgentRule
    Inherits BaseDataInfo

    ''' <summary>
    ''' Every column is created when it is declared, so all of them exist before the constructor
    ''' configures them; assigning a new ClsColumn later would drop the settings the constructor
    ''' made.
    ''' </summary>
    Public Property ID As ClsColumn = New ClsColumn
    Public Property MW_ESIType As ClsColumn = New ClsColumn
    Public Property MW_MemberCourse As ClsColumn = New ClsColumn
    Public Property MW_MemberTask As ClsColumn = New ClsColumn
    Public Property MW_MemberDegree As ClsColumn = New ClsColumn
    ''' <summary>
    ''' FromMetraj/ToMetraj and FromFloor/ToFloor are bound pairs, but nothing in this class checks
    ''' that a From value is no greater than its To value.
    ''' </summary>
    Public Property FromMetraj As ClsColumn = New ClsColumn
    Public Property ToMetraj As ClsColumn = New ClsColumn
    Public Property FromFloor As ClsColumn = New ClsColumn
    Public Property ToFloor As ClsColumn = New ClsColumn


    Public Sub New()
        MyBase.New

        ' ID starts hidden here, but SetSetting later sets Visible back to True, so this False
        ' does not last past construction.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' MW_ESIType is declared before MW_MemberCourse but configured after it; each With block
        ' touches only its own column.
        With MW_ESIType
            .ColEngName = "MW_ESIType"
            .ColFrsName = "نوع"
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

        With Me.MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With FromMetraj
            .ColEngName = "FromMetraj"
            .ColFrsName = "ازمتراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ToMetraj
            .ColEngName = "ToMetraj"
            .ColFrsName = "تامتراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With FromFloor
            .ColEngName = "FromFloor"
            .ColFrsName = "ازسقف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ToFloor
            .ColEngName = "ToFloor"
            .ColFrsName = "تاسقف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Must remain the last statement, because it overwrites the ID settings made in the first
        ' With block.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Final ID adjustment. After construction, ID.Visible = True and ID.ShowInGrid = False,
    ''' whatever the earlier With block set.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class

''' <summary>
''' Plain row holder for dbo.MemberCoreActivityEditRequest. Keys are Decimal and dates are kept as
''' String. MW_MemberCourse is Int16, so it can hold codes only up to 32767.
''' </summary>
Public Class MemberCoreActivityEditRequestEntity
    ''' <summary>
    ''' Default table name. The public setter lets a caller reuse the same row shape against another
    ''' table name.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreActivityEditRequest"
    Public Property TbName As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Property ID As Decimal
    ''' <summary>
    ''' Decimal key of the parent request row; the metadata class marks the matching column as a
    ''' foreign key.
    ''' </summary>
    Public Property MemberCoreActivityRequest As Decimal
    Public Property SanadValue As Integer
    ''' <summary>
    ''' SanadDate, ModifiedDate and CreatedDate are plain strings, so this class enforces no date
    ''' format and does no parsing.
    ''' </summary>
    Public Property SanadDate As String
    Public Property UserComment As String
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String
    Public Property ParentID As Decimal
    Public Property FloorCount As Integer
    ''' <summary>
    ''' Double, unlike the Decimal keys, so fractional values are accepted.
    ''' </summary>
    Public Property MetrajProject As Double
    Public Property NID As String
    Public Property MW_MemberCourse As Int16
End Class

''' <summary>
''' Column metadata that matches MemberCoreActivityEditRequestEntity field for field. DefineType is
''' string for the entity's String fields (SanadDate, UserComment, ModifiedDate, CreatedDate, NID)
''' and numeric for all others.
''' </summary>
Public Class MemberCoreActivityEditRequest
    Inherits BaseDataInfo

    Public Property ID As ClsColumn = New ClsColumn
    Public Property MemberCoreActivityRequest As ClsColumn = New ClsColumn()
    Public Property SanadValue As ClsColumn = New ClsColumn()
    Public Property SanadDate As ClsColumn = New ClsColumn()
    Public Property UserComment As ClsColumn = New ClsColumn()
    Public Property Modifier As ClsColumn = New ClsColumn()
    Public Property ModifiedDate As ClsColumn = New ClsColumn()
    Public Property Creator As ClsColumn = New ClsColumn()
    Public Property CreatedDate As ClsColumn = New ClsColumn()
    Public Property ParentID As ClsColumn = New ClsColumn()
    Public Property FloorCount As ClsColumn = New ClsColumn()
    Public Property MetrajProject As ClsColumn = New ClsColumn()
    Public Property NID As ClsColumn = New ClsColumn()
    Public Property MW_MemberCourse As ClsColumn = New ClsColumn

    Public Sub New()
        MyBase.New

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Hidden foreign key to the parent request. SetSetting does not touch it, so unlike ID it
        ' stays Visible = False after construction.
        With MemberCoreActivityRequest
            .ColEngName = "MemberCoreActivityRequest"
            .ColFrsName = "MemberCoreActivityRequest"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        With SanadValue
            .ColEngName = "SanadValue"
            .ColFrsName = "مبلغ سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With SanadDate
            .ColEngName = "SanadDate"
            .ColFrsName = "تاریخ سند"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیح"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Modifier, ModifiedDate, Creator and CreatedDate set Visible but never ShowInGrid, so
        ' their grid display is whatever ClsColumn gives by default.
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
            .ColFrsName = "کاربر ایجاد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ایجاد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' ParentID is numeric but not flagged as a foreign key, and like the audit columns it
        ' leaves ShowInGrid at its default.
        With ParentID
            .ColEngName = "ParentID"
            .ColFrsName = "ParentID"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FloorCount
            .ColEngName = "FloorCount"
            .ColFrsName = "طبقات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MetrajProject
            .ColEngName = "MetrajProject"
            .ColFrsName = "متراژ محاسبه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' NID is a string column here, while ProjectNID in MemberCoreActivityFreeExceptionTemplate
        ' is numeric.
        With NID
            .ColEngName = "NID"
            .ColFrsName = "کد نوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Runs last so that the ID adjustment replaces the hidden setting made by the first With
        ' block.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Leaves ID Visible but out of the grid, matching the other metadata classes in this region.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub
End Class

''' <summary>
''' Row holder for dbo.MemberCoreActivityFreeExceptionTemplate. MemberCore and ProjectNID are
''' Decimal keys, and the metadata class flags both as foreign keys.
''' </summary>
Public Class MemberCoreActivityFreeExceptionTemplateEntity
    Private M_TbName As String = "dbo.MemberCoreActivityFreeExceptionTemplate"
    Public Property TbName As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Property ID As Decimal
    Public Property MemberCore As Decimal
    Public Property ProjectNID As Decimal
    Public Property RefNo As String
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String
    Public Property UserComment As String
End Class

''' <summary>
''' Column metadata for a template row: two numeric foreign keys (MemberCore, ProjectNID), a string
''' RefNo, audit columns, a user comment and a type column.
''' </summary>
Public Class MemberCoreActivityFreeExceptionTemplate
    Inherits BaseDataInfo

    Public Property ID As ClsColumn = New ClsColumn
    Public Property MemberCore As ClsColumn = New ClsColumn()
    Public Property ProjectNID As ClsColumn = New ClsColumn()
    Public Property RefNo As ClsColumn = New ClsColumn()
    Public Property Modifier As ClsColumn = New ClsColumn()
    Public Property ModifiedDate As ClsColumn = New ClsColumn()
    Public Property Creator As ClsColumn = New ClsColumn()
    Public Property CreatedDate As ClsColumn = New ClsColumn()
    Public Property UserComment As ClsColumn = New ClsColumn()

    ''' <summary>
    ''' This column is the only one in this region flagged as a foreign key with DefineType
    ''' "string"; every other foreign key here is numeric.
    ''' </summary>
    Public Property MW_MemberCoreActivityFreeExceptionTemplateType As ClsColumn = New ClsColumn()

    Public Sub New()
        MyBase.New

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Numeric foreign key that is shown in the grid, stored as Decimal in the entity class.
        With Me.ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With RefNo
            .ColEngName = "RefNo"
            .ColFrsName = "شماره درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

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

        ' Creator and CreatedDate use ColFrsName labels that differ from the same columns in
        ' MemberCoreActivityEditRequest, so a label change must be made in each class separately.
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
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' UserComment is the only audit-area column in this class that is shown in the grid.
        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیح کاربر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MW_MemberCoreActivityFreeExceptionTemplateType
            .ColEngName = "MW_MemberCoreActivityFreeExceptionTemplateType"
            .ColFrsName = "نوع عملیات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = True
        End With
        ' Must stay after the With blocks so that ID ends Visible = True and ShowInGrid = False.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub
End Class

''' <summary>
''' Row holder for dbo.MemberCoreActivityFreeRule. The MW_ codes are Int16 (at most 32767) and
''' BI_EsRegion is Integer.
''' </summary>
Public Class MemberCoreActivityFreeRuleEntity
    Private M_TbName As String = "dbo.MemberCoreActivityFreeRule"
    Public Property TbName As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Property ID As Decimal
    Public Property MW_MemberCourse As Int16
    Public Property BI_EsRegion As Integer
    Public Property MW_MemberTask As Int16
    ''' <summary>
    ''' MaxDate and LetterDate are strings, and this class neither parses nor validates them.
    ''' </summary>
    Public Property MaxDate As String
    Public Property LetterNo As String
    Public Property LetterDate As String
    Public Property LetterComment As String
    ''' <summary>
    ''' Int16 code that the metadata class flags as a numeric foreign key.
    ''' </summary>
    Public Property MW_ExcuteSanad As Int16
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String

End Class

''' <summary>
''' Column metadata for a rule row made of several foreign-key filters (course, degree, region,
''' licence type, task, execution flag), a MaxDate limit, letter details and audit columns.
''' </summary>
Public Class MemberCoreActivityFreeRule
    Inherits BaseDataInfo

    Public Property ID As ClsColumn = New ClsColumn
    Public Property MW_MemberCourse As ClsColumn = New ClsColumn
    Public Property BI_EsRegion As ClsColumn = New ClsColumn
    ''' <summary>
    ''' The With blocks below configure the columns in a different order from these declarations;
    ''' for example, MW_MemberDegree is set up right after MW_MemberCourse.
    ''' </summary>
    Public Property BI_ProjectLicType As ClsColumn = New ClsColumn
    Public Property MW_MemberTask As ClsColumn = New ClsColumn
    Public Property MW_MemberDegree As ClsColumn = New ClsColumn
    Public Property MaxDate As ClsColumn = New ClsColumn
    Public Property LetterNo As ClsColumn = New ClsColumn
    Public Property LetterDate As ClsColumn = New ClsColumn
    Public Property LetterComment As ClsColumn = New ClsColumn
    Public Property MW_ExcuteSanad As ClsColumn = New ClsColumn
    Public Property Modifier As ClsColumn = New ClsColumn
    Public Property ModifiedDate As ClsColumn = New ClsColumn
    Public Property Creator As ClsColumn = New ClsColumn
    Public Property CreatedDate As ClsColumn = New ClsColumn


    Public Sub New()
        MyBase.New

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.BI_EsRegion
            .ColEngName = "BI_EsRegion"
            .ColFrsName = "محدوده فعالیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        With Me.BI_ProjectLicType
            .ColEngName = "BI_ProjectLicType"
            .ColFrsName = "تسهیلات"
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

        ' A string column shown in the grid; its value is stored as text with no date handling
        ' here.
        With MaxDate
            .ColEngName = "MaxDate"
            .ColFrsName = "قبل ازتاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With LetterNo
            .ColEngName = "LetterNo"
            .ColFrsName = "ش. نامه"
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

        With LetterComment
            .ColEngName = "LetterComment"
            .ColFrsName = "توضیح نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Numeric foreign key shown in the grid, held as Int16 in the entity class.
        With MW_ExcuteSanad
            .ColEngName = "MW_ExcuteSanad"
            .ColFrsName = "اجرایی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Modifier and ModifiedDate use their English names as ColFrsName labels and leave
        ' ShowInGrid at the ClsColumn default.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' In this class only, Creator is shown in the grid and flagged as a foreign key; in the
        ' other classes it is a plain numeric column.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "ثبت کننده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' CreatedDate is also shown in the grid here, unlike in the edit-request and template
        ' classes.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' Called last so that SetSetting's ID values replace the hidden setting from the first
        ' With block.
        SetSetting()
    End Sub

    ''' <summary>
    ''' After this runs, ID.Visible = True and ID.ShowInGrid = False, the same as in the other
    ''' metadata classes.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class

#End Region 'ORG9376_Core
