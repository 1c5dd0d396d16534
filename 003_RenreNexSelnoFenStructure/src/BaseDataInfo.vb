''' <summary>
''' Describes three database tables, each through two classes: an Entity class that holds one row's
''' values as typed fields along with a schema-qualified table name, and a BaseDataInfo subclass
''' that holds one ClsColumn per column. Each ClsColumn carries an internal name, a display label, a
''' visibility flag, a grid flag, a type tag and a foreign-key flag. Each metadata class creates its
''' ClsColumn objects when constructed and configures them in New. New then calls SetSetting last,
''' so its ID settings take precedence. No state is shared between instances, and an entity and its
''' metadata class need not list the same columns.
''' </summary>
Public Class MemberCoreRequestFromComplainantEntity
    ''' <summary>
    ''' Starts as the schema-qualified name of the table this row belongs to. The setter can point
    ''' an instance at a different table, and nothing here checks the new value.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreRequestFromComplainant"
    'Propertirs 
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' The row key is held as Decimal and stays 0 until assigned, so an unset instance looks the
    ''' same as a row whose key is 0.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Refers to the member record the request belongs to. The metadata class below flags the
    ''' matching column as a foreign key.
    ''' </summary>
    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property
    ''' <summary>
    ''' Request and response times are kept as strings, so no date parsing or validation happens
    ''' here. They stay Nothing until assigned, unlike the numeric fields, which start at 0.
    ''' </summary>
    Private M_RequestDateTime As String
    Public Property RequestDateTime() As String
        Get
            Return M_RequestDateTime
        End Get
        Set(ByVal value As String)
            M_RequestDateTime = value
        End Set
    End Property
    Private M_ResponseDateTime As String
    Public Property ResponseDateTime() As String
        Get
            Return M_ResponseDateTime
        End Get
        Set(ByVal value As String)
            M_ResponseDateTime = value
        End Set
    End Property
    ''' <summary>
    ''' User reference held as Integer. The metadata class hides this column from both the form and
    ''' the grid.
    ''' </summary>
    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    ''' <summary>
    ''' Short-typed code, so any value read from the table must fit in the range -32768 to 32767.
    ''' </summary>
    Private M_MW_ComplainantFromReqType As Short
    Public Property MW_ComplainantFromReqType() As Short
        Get
            Return M_MW_ComplainantFromReqType
        End Get
        Set(ByVal value As Short)
            M_MW_ComplainantFromReqType = value
        End Set
    End Property
    ''' <summary>
    ''' Free-text comment. Like RequestComment below, it is Nothing until set.
    ''' </summary>
    Private M_ResponseComment As String
    Public Property ResponseComment() As String
        Get
            Return M_ResponseComment
        End Get
        Set(ByVal value As String)
            M_ResponseComment = value
        End Set
    End Property
    Private M_RequestComment As String
    Public Property RequestComment() As String
        Get
            Return M_RequestComment
        End Get
        Set(ByVal value As String)
            M_RequestComment = value
        End Set
    End Property

End Class

''' <summary>
''' Column layout for the same table as the entity above, with one ClsColumn per column. It adds a
''' MemberShipESNo column that the entity has no field for.
''' </summary>
Public Class MemberCoreRequestFromComplainant
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each column object is created along with the instance, so the getter returns Nothing only if
    ''' a caller has assigned Nothing through the setter.
    ''' </summary>
    Private M_ID As New ClsColumn()
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            ' Assigning here replaces the whole ClsColumn and discards the names and flags that
            ' New gave the old one. To change a single setting, edit the object the getter
            ' returns.
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' MemberCore is one of two columns in this class flagged as a foreign key in New.
    ''' </summary>
    Private M_MemberCore As New ClsColumn()
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property
    ''' <summary>
    ''' Has no counterpart field in the entity class above. Its internal name is built from the
    ''' MemberCore column name.
    ''' </summary>
    Private M_MemberShipESNo As New ClsColumn()
    Public Property MemberShipESNo() As ClsColumn
        Get
            Return M_MemberShipESNo
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberShipESNo = value
        End Set
    End Property
    ''' <summary>
    ''' The date columns are tagged string in New, matching the String fields of the entity.
    ''' </summary>
    Private M_RequestDateTime As New ClsColumn()
    Public Property RequestDateTime() As ClsColumn
        Get
            Return M_RequestDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_RequestDateTime = value
        End Set
    End Property
    Private M_ResponseDateTime As New ClsColumn()
    Public Property ResponseDateTime() As ClsColumn
        Get
            Return M_ResponseDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_ResponseDateTime = value
        End Set
    End Property
    Private M_Modifier As New ClsColumn()
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    ''' <summary>
    ''' Together with MemberCore, this is one of the two foreign-key columns in this class.
    ''' </summary>
    Private M_MW_ComplainantFromReqType As New ClsColumn()
    Public Property MW_ComplainantFromReqType() As ClsColumn
        Get
            Return M_MW_ComplainantFromReqType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ComplainantFromReqType = value
        End Set
    End Property
    Private M_ResponseComment As New ClsColumn()
    Public Property ResponseComment() As ClsColumn
        Get
            Return M_ResponseComment
        End Get
        Set(ByVal value As ClsColumn)
            M_ResponseComment = value
        End Set
    End Property
    ''' <summary>
    ''' Like ResponseComment, this column uses its internal name as its display label.
    ''' </summary>
    Private M_RequestComment As New ClsColumn()
    Public Property RequestComment() As ClsColumn
        Get
            Return M_RequestComment
        End Get
        Set(ByVal value As ClsColumn)
            M_RequestComment = value
        End Set
    End Property

    ''' <summary>
    ''' The field initializers run before this body, so every With block below edits a ClsColumn
    ''' that already exists. All nine columns are configured in declaration order, and SetSetting
    ''' runs last.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Set to False here, but SetSetting at the end of New overrides it to True. A
            ' constructed instance therefore reports ID as visible.
            .Visible = False
            ' DefineType uses only the tags numeric and string in this file. Decimal, Integer,
            ' Short and Double fields all map to numeric, and date text maps to string.
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "متقاضی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        With MemberShipESNo
            ' This is the only internal name in this class that differs from its property name. It
            ' carries the MemberCore prefix and a dot, so any lookup keyed on ColEngName must use
            ' the full dotted string.
            .ColEngName = "MemberCore.MemberShipESNo"
            .ColFrsName = "شماره عضویت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ShowInGrid = True
        End With

        With RequestDateTime
            .ColEngName = "RequestDateTime"
            .ColFrsName = "تاریخ درخواست"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With

        With ResponseDateTime
            .ColEngName = "ResponseDateTime"
            .ColFrsName = "تاریخ پاسخ"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "کارشناس"
            ' Hidden on both the form and the grid. Because SetSetting makes ID visible, this is
            ' the only column of this class that ends up hidden in both places.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
            .ShowInGrid = False
        End With

        With MW_ComplainantFromReqType
            .ColEngName = "MW_ComplainantFromReqType"
            .ColFrsName = "وضعیت پاسخ"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        ' Neither comment block sets ShowInGrid, so both columns keep whatever value ClsColumn
        ' starts with.
        With ResponseComment
            .ColEngName = "ResponseComment"
            .ColFrsName = "ResponseComment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With RequestComment
            .ColEngName = "RequestComment"
            .ColFrsName = "RequestComment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' This call must stay last in New because it reassigns ID flags set by the first With
        ' block. If it ran before that block, ID would end up with Visible False again.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Applies the final ID overrides. Traced through New, ID.Visible goes from False to True, and
    ''' ID.ShowInGrid, never set in the ID block, ends up False. The other two metadata classes have
    ''' the same body.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class


''' <summary>
''' Holds one rule row: a FromMetraj and EndMetraj pair, a month count and audit fields. Its key is
''' Integer, unlike the Decimal keys of the other two entities. It has no FromFloor or EndFloor
''' fields, although the metadata class has those columns.
''' </summary>
Public Class MemberCoreRuleforActivityAgentEntity
    Private M_TbName As String = "dbo.MemberCoreRuleforActivityAgent"
    'Propertirs 
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Both bounds default to 0, and this class enforces no relation between FromMetraj and
    ''' EndMetraj.
    ''' </summary>
    Private M_FromMetraj As Integer
    Public Property FromMetraj() As Integer
        Get
            Return M_FromMetraj
        End Get
        Set(ByVal value As Integer)
            M_FromMetraj = value
        End Set
    End Property
    Private M_EndMetraj As Integer
    Public Property EndMetraj() As Integer
        Get
            Return M_EndMetraj
        End Get
        Set(ByVal value As Integer)
            M_EndMetraj = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as Short, so the month count cannot exceed 32767.
    ''' </summary>
    Private M_DurationInMonth As Short
    Public Property DurationInMonth() As Short
        Get
            Return M_DurationInMonth
        End Get
        Set(ByVal value As Short)
            M_DurationInMonth = value
        End Set
    End Property
    ''' <summary>
    ''' Short code. The metadata class flags this column as a foreign key.
    ''' </summary>
    Private M_MW_Validation As Short
    Public Property MW_Validation() As Short
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As Short)
            M_MW_Validation = value
        End Set
    End Property
    ''' <summary>
    ''' Audit fields: user references are Integer and timestamps are String, with the timestamps
    ''' Nothing until set.
    ''' </summary>
    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    ''' <summary>
    ''' Creation timestamp stored as text, so this class does no date checking on it.
    ''' </summary>
    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property

End Class

''' <summary>
''' Column layout for the rule table with eleven columns, including the FromFloor and EndFloor pair
''' that the entity does not carry.
''' </summary>
Public Class MemberCoreRuleforActivityAgent
    Inherits BaseDataInfo


    Private M_ID As New ClsColumn()
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_FromMetraj As New ClsColumn()
    Public Property FromMetraj() As ClsColumn
        Get
            Return M_FromMetraj
        End Get
        Set(ByVal value As ClsColumn)
            M_FromMetraj = value
        End Set
    End Property
    Private M_EndMetraj As New ClsColumn()
    Public Property EndMetraj() As ClsColumn
        Get
            Return M_EndMetraj
        End Get
        Set(ByVal value As ClsColumn)
            M_EndMetraj = value
        End Set
    End Property
    Private M_FromFloor As New ClsColumn()
    Public Property FromFloor() As ClsColumn
        Get
            Return M_FromFloor
        End Get
        Set(ByVal value As ClsColumn)
            M_FromFloor = value
        End Set
    End Property
    Private M_EndFloor As New ClsColumn()
    Public Property EndFloor() As ClsColumn
        Get
            Return M_EndFloor
        End Get
        Set(ByVal value As ClsColumn)
            M_EndFloor = value
        End Set
    End Property
    ''' <summary>
    ''' DurationInMonth and the Metraj and Floor bounds are all shown on the form and in the grid.
    ''' </summary>
    Private M_DurationInMonth As New ClsColumn()
    Public Property DurationInMonth() As ClsColumn
        Get
            Return M_DurationInMonth
        End Get
        Set(ByVal value As ClsColumn)
            M_DurationInMonth = value
        End Set
    End Property
    Private M_MW_Validation As New ClsColumn()
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property
    Private M_Modifier As New ClsColumn()
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn()
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As New ClsColumn()
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn()
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Configures all eleven columns and then lets SetSetting force the ID flags. MW_Validation is
    ''' the only column here flagged as a foreign key.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Overridden to True by SetSetting, as in the other metadata classes.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FromMetraj
            .ColEngName = "FromMetraj"
            .ColFrsName = "ازمتراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With EndMetraj
            .ColEngName = "EndMetraj"
            .ColFrsName = "تا متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' FromFloor and EndFloor are set up the same way as the Metraj pair: visible, in the grid
        ' and numeric.
        With FromFloor
            .ColEngName = "FromFloor"
            .ColFrsName = "ازسقف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With EndFloor
            .ColEngName = "EndFloor"
            .ColFrsName = "تا سقف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With DurationInMonth
            .ColEngName = "DurationInMonth"
            .ColFrsName = "مدت به ماه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Me. here refers to the same property that the bare names in the other With blocks refer
        ' to.
        With Me.MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            ' Modifier is hidden on both the form and the grid, while ModifiedDate below is shown
            ' in both.
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Creator sets Visible but never sets ShowInGrid, so it keeps the ClsColumn default for
        ' the grid. CreatedDate sets both.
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


        ' Must run after every With block, for the same reason as in the request class.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub


End Class
''' <summary>
''' Holds one exception template row: a description, type codes, numeric conditions, a date window,
''' counts and audit fields. The metadata class below has five columns with no field here:
''' GroupCount, MW_ExceptionTaskMemberCoreSpecializationType, BI_ProjectLicType, MW_Validation and
''' MW_ExceptionTaskSuppType.
''' </summary>
Public Class MemberCoreSanadExceptionTemplateEntity
    Private M_TbName As String = "dbo.MemberCoreSanadExceptionTemplate"
    'Propertirs 
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property
    ''' <summary>
    ''' Held as Integer, whereas the MW_ codes in this class are Short. The metadata class flags
    ''' this column as a foreign key.
    ''' </summary>
    Private M_BI_MemberSanadType As Integer
    Public Property BI_MemberSanadType() As Integer
        Get
            Return M_BI_MemberSanadType
        End Get
        Set(ByVal value As Integer)
            M_BI_MemberSanadType = value
        End Set
    End Property
    Private M_MW_MemberCoreType As Short
    Public Property MW_MemberCoreType() As Short
        Get
            Return M_MW_MemberCoreType
        End Get
        Set(ByVal value As Short)
            M_MW_MemberCoreType = value
        End Set
    End Property
    ''' <summary>
    ''' Double can hold fractions, unlike the Integer FloorCount beside it, and comparisons on it
    ''' are subject to floating-point rounding.
    ''' </summary>
    Private M_Metraj As Double
    Public Property Metraj() As Double
        Get
            Return M_Metraj
        End Get
        Set(ByVal value As Double)
            M_Metraj = value
        End Set
    End Property
    Private M_FloorCount As Integer
    Public Property FloorCount() As Integer
        Get
            Return M_FloorCount
        End Get
        Set(ByVal value As Integer)
            M_FloorCount = value
        End Set
    End Property
    ''' <summary>
    ''' FromDate, EndDate and AfterProjectDate are strings, and this class does no parsing, ordering
    ''' or range checks on them.
    ''' </summary>
    Private M_FromDate As String
    Public Property FromDate() As String
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As String)
            M_FromDate = value
        End Set
    End Property
    Private M_EndDate As String
    Public Property EndDate() As String
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As String)
            M_EndDate = value
        End Set
    End Property
    Private M_AfterProjectDate As String
    Public Property AfterProjectDate() As String
        Get
            Return M_AfterProjectDate
        End Get
        Set(ByVal value As String)
            M_AfterProjectDate = value
        End Set
    End Property
    ''' <summary>
    ''' Integer count that is 0 until set. The metadata class pairs it with a GroupCount column that
    ''' has no field here.
    ''' </summary>
    Private M_ExceptionCount As Integer
    Public Property ExceptionCount() As Integer
        Get
            Return M_ExceptionCount
        End Get
        Set(ByVal value As Integer)
            M_ExceptionCount = value
        End Set
    End Property
    ''' <summary>
    ''' Short codes, and the metadata class flags each of them as a foreign key.
    ''' </summary>
    Private M_MW_ExceptionMemberCoreSpecialization As Short
    Public Property MW_ExceptionMemberCoreSpecialization() As Short
        Get
            Return M_MW_ExceptionMemberCoreSpecialization
        End Get
        Set(ByVal value As Short)
            M_MW_ExceptionMemberCoreSpecialization = value
        End Set
    End Property
    Private M_MW_ExceptionCity As Short
    Public Property MW_ExceptionCity() As Short
        Get
            Return M_MW_ExceptionCity
        End Get
        Set(ByVal value As Short)
            M_MW_ExceptionCity = value
        End Set
    End Property
    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
    ''' <summary>
    ''' ProjectCapacity is an Integer while ProjectTaskCoff is a Decimal, so only ProjectTaskCoff
    ''' keeps fractional values exactly.
    ''' </summary>
    Private M_ProjectCapacity As Integer
    Public Property ProjectCapacity() As Integer
        Get
            Return M_ProjectCapacity
        End Get
        Set(ByVal value As Integer)
            M_ProjectCapacity = value
        End Set
    End Property
    Private M_ProjectTaskCoff As Decimal
    Public Property ProjectTaskCoff() As Decimal
        Get
            Return M_ProjectTaskCoff
        End Get
        Set(ByVal value As Decimal)
            M_ProjectTaskCoff = value
        End Set
    End Property
End Class

''' <summary>
''' Column layout for the exception template table with twenty-three columns. Eight of them are
''' flagged as foreign keys, and each of those eight has an MW_ or BI_ prefix.
''' </summary>
Public Class MemberCoreSanadExceptionTemplate
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn()
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_Description As New ClsColumn()
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Private M_BI_MemberSanadType As New ClsColumn()
    Public Property BI_MemberSanadType() As ClsColumn
        Get
            Return M_BI_MemberSanadType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_MemberSanadType = value
        End Set
    End Property
    Private M_MW_MemberCoreType As New ClsColumn()
    Public Property MW_MemberCoreType() As ClsColumn
        Get
            Return M_MW_MemberCoreType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCoreType = value
        End Set
    End Property
    Private M_Metraj As New ClsColumn()
    Public Property Metraj() As ClsColumn
        Get
            Return M_Metraj
        End Get
        Set(ByVal value As ClsColumn)
            M_Metraj = value
        End Set
    End Property
    Private M_FloorCount As New ClsColumn()
    Public Property FloorCount() As ClsColumn
        Get
            Return M_FloorCount
        End Get
        Set(ByVal value As ClsColumn)
            M_FloorCount = value
        End Set
    End Property
    Private M_FromDate As New ClsColumn()
    Public Property FromDate() As ClsColumn
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As ClsColumn)
            M_FromDate = value
        End Set
    End Property
    Private M_EndDate As New ClsColumn()
    Public Property EndDate() As ClsColumn
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EndDate = value
        End Set
    End Property
    Private M_AfterProjectDate As New ClsColumn()
    Public Property AfterProjectDate() As ClsColumn
        Get
            Return M_AfterProjectDate
        End Get
        Set(ByVal value As ClsColumn)
            M_AfterProjectDate = value
        End Set
    End Property
    Private M_ExceptionCount As New ClsColumn()
    Public Property ExceptionCount() As ClsColumn
        Get
            Return M_ExceptionCount
        End Get
        Set(ByVal value As ClsColumn)
            M_ExceptionCount = value
        End Set
    End Property
    ''' <summary>
    ''' GroupCount has no field in the entity class, and neither do four of the columns declared
    ''' further down.
    ''' </summary>
    Private M_GroupCount As New ClsColumn()
    Public Property GroupCount() As ClsColumn
        Get
            Return M_GroupCount
        End Get
        Set(ByVal value As ClsColumn)
            M_GroupCount = value
        End Set
    End Property
    Private M_MW_ExceptionMemberCoreSpecialization As New ClsColumn()
    Public Property MW_ExceptionMemberCoreSpecialization() As ClsColumn
        Get
            Return M_MW_ExceptionMemberCoreSpecialization
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ExceptionMemberCoreSpecialization = value
        End Set
    End Property
    Private M_MW_ExceptionTaskMemberCoreSpecializationType As New ClsColumn()
    Public Property MW_ExceptionTaskMemberCoreSpecializationType() As ClsColumn
        Get
            Return M_MW_ExceptionTaskMemberCoreSpecializationType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ExceptionTaskMemberCoreSpecializationType = value
        End Set
    End Property
    Private M_BI_ProjectLicType As New ClsColumn()
    Public Property BI_ProjectLicType() As ClsColumn
        Get
            Return M_BI_ProjectLicType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ProjectLicType = value
        End Set
    End Property
    Private M_MW_Validation As New ClsColumn()
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property
    Private M_MW_ExceptionTaskSuppType As New ClsColumn()
    Public Property MW_ExceptionTaskSuppType() As ClsColumn
        Get
            Return M_MW_ExceptionTaskSuppType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ExceptionTaskSuppType = value
        End Set
    End Property
    Private M_MW_ExceptionCity As New ClsColumn()
    Public Property MW_ExceptionCity() As ClsColumn
        Get
            Return M_MW_ExceptionCity
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ExceptionCity = value
        End Set
    End Property
    Private M_Modifier As New ClsColumn()
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn()
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As New ClsColumn()
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn()
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    Private M_ProjectCapacity As New ClsColumn()
    Public Property ProjectCapacity() As ClsColumn
        Get
            Return M_ProjectCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectCapacity = value
        End Set
    End Property
    Private M_ProjectTaskCoff As New ClsColumn()
    Public Property ProjectTaskCoff() As ClsColumn
        Get
            Return M_ProjectTaskCoff
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectTaskCoff = value
        End Set
    End Property
    ''' <summary>
    ''' Configures all twenty-three columns. The With blocks run in a different order from the
    ''' declarations; for example, BI_ProjectLicType comes after MW_ExceptionTaskSuppType. This has
    ''' no effect because each block touches only its own column.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Overridden to True by SetSetting at the end of New.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.BI_MemberSanadType
            .ColEngName = "BI_MemberSanadType"
            .ColFrsName = "نوع سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_MemberCoreType
            .ColEngName = "MW_MemberCoreType"
            .ColFrsName = "حقیقی/حقوقی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Metraj
            .ColEngName = "Metraj"
            .ColFrsName = "متراژ شرط"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FloorCount
            .ColEngName = "FloorCount"
            .ColFrsName = "طبقه شرط"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FromDate
            .ColEngName = "FromDate"
            .ColFrsName = "تاریخ شروع اعمال"
            ' FromDate is the only column of this class left hidden on the form. It never gets a
            ' ShowInGrid value, so it keeps the ClsColumn default, unlike ID, whose grid flag
            ' SetSetting sets.
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EndDate
            .ColEngName = "EndDate"
            ' The display label ends with a space, and that space is part of ColFrsName in any
            ' text comparison.
            .ColFrsName = "تاریخ پایان "
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With AfterProjectDate
            .ColEngName = "AfterProjectDate"
            .ColFrsName = "تاریخ ثبت بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ExceptionCount
            .ColEngName = "ExceptionCount"
            .ColFrsName = "تعداد اجرا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Configured the same way as ExceptionCount above: visible, in the grid and numeric.
        With GroupCount
            .ColEngName = "GroupCount"
            .ColFrsName = "گروهبندی تعداداجرا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' From here through MW_ExceptionCity, every block flags its column as a foreign key.
        ' Together with BI_MemberSanadType and MW_MemberCoreType, that makes eight.
        With Me.MW_ExceptionMemberCoreSpecialization
            .ColEngName = "MW_ExceptionMemberCoreSpecialization"
            .ColFrsName = "محاسبه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.MW_ExceptionTaskMemberCoreSpecializationType
            .ColEngName = "MW_ExceptionTaskMemberCoreSpecializationType"
            .ColFrsName = "نوع صلاحیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.MW_ExceptionTaskSuppType
            .ColEngName = "MW_ExceptionTaskSuppType"
            .ColFrsName = "ارجاع نظارت"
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

        With MW_ExceptionCity
            .ColEngName = "MW_ExceptionCity"
            .ColFrsName = "نوع نمایندگی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' The four audit columns set Visible but not ShowInGrid, so their grid flag stays at the
        ' ClsColumn default. Unlike in the rule class, Modifier is visible here.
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
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' ProjectCapacity and ProjectTaskCoff are both tagged numeric even though the entity holds
        ' one as Integer and the other as Decimal. The tag does not tell them apart.
        With ProjectCapacity
            .ColEngName = "ProjectCapacity"
            .ColFrsName = "ظرفیت اعمال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ProjectTaskCoff
            .ColEngName = "ProjectTaskCoff"
            .ColFrsName = "تعداد کار اعمال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Runs last so that its ID overrides outlast the ID block at the top of New.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Same body as the other two SetSetting methods: ID ends visible on the form and out of the
    ''' grid.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
