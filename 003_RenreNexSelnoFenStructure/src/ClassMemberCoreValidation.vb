' Defines two flat record holders and one column-description class for member-core validation and
' work-log rows. The two Entity classes carry one typed value per table column plus a default
' table name, and they do no checking or conversion of what is assigned. MemberCoreValidation
' describes the same eleven validation columns as ClsColumn objects, in the same order as the
' entity fields. Its constructor fills each column's names, visibility, type tag and foreign-key
' flag, then calls SetSetting, whose ID settings win because they run last.
#Region "MemberCoreValidation"

''' <summary>
''' Plain value holder for one validation row; every property reads and writes its backing field
''' directly, so callers must supply values already in the form the table expects.
''' </summary>
Public Class MemberCoreValidationEntity
    ''' <summary>
    ''' Starts as the schema-qualified table name but is writable through TbName, so one instance
    ''' can be pointed at another table name without any check.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreValidation"
    Private M_ID As [Decimal]
    Private M_MemberCore As [Decimal]
    ''' <summary>
    ''' Int16, unlike the Integer fields below, so an assigned value must lie within -32768 to 32767
    ''' or the conversion fails before the setter runs.
    ''' </summary>
    Private M_MW_Validation As Int16
    Private M_BI_ValidationComment As Integer
    ''' <summary>
    ''' The spelling CommentVaidation is repeated exactly in the entity property, the column field
    ''' and the ColEngName string below; keep all of them identical when editing.
    ''' </summary>
    Private M_CommentVaidation As [String]
    ''' <summary>
    ''' Dates are kept as strings, so no date parsing or validation happens here and two dates
    ''' compare as text, not as calendar values.
    ''' </summary>
    Private M_FromDateValidation As [String]
    Private M_EndDateValidation As [String]
    ''' <summary>
    ''' Modifier and Creator are Integer while the record's own ID and MemberCore are Decimal, so
    ''' they cannot hold values past the Int32 range.
    ''' </summary>
    Private M_Modifier As Integer
    Private M_ModifiedDate As [String]
    Private M_Creator As Integer
    Private M_CreatedDate As [String]
    ''' <summary>
    ''' Returns the table name the rest of the program reads for this record; the default is set in
    ''' the field initializer, not in a constructor.
    ''' </summary>
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Property ID() As [Decimal]
        Get
            Return M_ID
        End Get
        Set(ByVal value As [Decimal])
            M_ID = value
        End Set
    End Property
    Public Property MemberCore() As [Decimal]
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As [Decimal])
            M_MemberCore = value
        End Set
    End Property
    Public Property MW_Validation() As Int16
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As Int16)
            M_MW_Validation = value
        End Set
    End Property
    Public Property BI_ValidationComment() As Integer
        Get
            Return M_BI_ValidationComment
        End Get
        Set(ByVal value As Integer)
            M_BI_ValidationComment = value
        End Set
    End Property
    Public Property CommentVaidation() As [String]
        Get
            Return M_CommentVaidation
        End Get
        Set(ByVal value As [String])
            M_CommentVaidation = value
        End Set
    End Property
    Public Property FromDateValidation() As [String]
        Get
            Return M_FromDateValidation
        End Get
        Set(ByVal value As [String])
            M_FromDateValidation = value
        End Set
    End Property
    Public Property EndDateValidation() As [String]
        Get
            Return M_EndDateValidation
        End Get
        Set(ByVal value As [String])
            M_EndDateValidation = value
        End Set
    End Property
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As [String]
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As [String])
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As [String]
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As [String])
            M_CreatedDate = value
        End Set
    End Property
End Class

''' <summary>
''' Column metadata for the validation table: each property holds a ClsColumn describing one column,
''' and BaseDataInfo supplies the shared base behaviour.
''' </summary>
Public Class MemberCoreValidation
    Inherits BaseDataInfo

    ''' <summary>
    ''' Every column object is created at declaration, so the getters return a usable instance even
    ''' before the constructor's With blocks run.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_MemberCore As ClsColumn = New ClsColumn
    Private M_MW_Validation As ClsColumn = New ClsColumn
    Private M_BI_ValidationComment As ClsColumn = New ClsColumn
    Private M_CommentVaidation As ClsColumn = New ClsColumn
    Private M_FromDateValidation As ClsColumn = New ClsColumn
    Private M_EndDateValidation As ClsColumn = New ClsColumn
    Private M_Modifier As ClsColumn = New ClsColumn
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    Private M_Creator As ClsColumn = New ClsColumn
    Private M_CreatedDate As ClsColumn = New ClsColumn

    ''' <summary>
    ''' The setter replaces the whole ClsColumn; a replacement does not inherit the names, type tag
    ''' or visibility set in the constructor, so callers must configure it themselves.
    ''' </summary>
    Public Property ID() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_ID = input
        End Set
        Get
            Return M_ID
        End Get
    End Property
    Public Property MemberCore() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_MemberCore = input
        End Set
        Get
            Return M_MemberCore
        End Get
    End Property
    Public Property MW_Validation() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_MW_Validation = input
        End Set
        Get
            Return M_MW_Validation
        End Get
    End Property
    Public Property BI_ValidationComment() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_BI_ValidationComment = input
        End Set
        Get
            Return M_BI_ValidationComment
        End Get
    End Property
    Public Property CommentVaidation() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_CommentVaidation = input
        End Set
        Get
            Return M_CommentVaidation
        End Get
    End Property
    Public Property FromDateValidation() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_FromDateValidation = input
        End Set
        Get
            Return M_FromDateValidation
        End Get
    End Property
    Public Property EndDateValidation() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_EndDateValidation = input
        End Set
        Get
            Return M_EndDateValidation
        End Get
    End Property
    Public Property Modifier() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_Modifier = input
        End Set
        Get
            Return M_Modifier
        End Get
    End Property
    Public Property ModifiedDate() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_ModifiedDate = input
        End Set
        Get
            Return M_ModifiedDate
        End Get
    End Property
    Public Property Creator() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_Creator = input
        End Set
        Get
            Return M_Creator
        End Get
    End Property
    Public Property CreatedDate() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_CreatedDate = input
        End Set
        Get
            Return M_CreatedDate
        End Get
    End Property

    ''' <summary>
    ''' Configures each column through its property getter, so the settings land on the instance
    ''' stored in the matching private field.
    ''' </summary>
    Public Sub New()

        ' Visible is set to False here but SetSetting later sets it to True; for example, a new
        ' instance ends with ID.Visible = True and ID.ShowInGrid = False.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Hidden and flagged as a foreign key, as are MW_Validation and BI_ValidationComment
        ' below; the English name is also used as the second label.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "MW_Validation"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_ValidationComment
            .ColEngName = "BI_ValidationComment"
            .ColFrsName = "BI_ValidationComment"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' The comment and the two date columns are visible and tagged "string", matching the
        ' String fields in the entity.
        With Me.CommentVaidation
            .ColEngName = "CommentVaidation"
            .ColFrsName = "CommentVaidation"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Tagged "string" rather than a date type, consistent with FromDateValidation being stored
        ' as text in the entity.
        With Me.FromDateValidation
            .ColEngName = "FromDateValidation"
            .ColFrsName = "FromDateValidation"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.EndDateValidation
            .ColEngName = "EndDateValidation"
            .ColFrsName = "EndDateValidation"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The four audit columns are visible; Modifier and Creator are tagged "numeric" while
        ' their date partners are tagged "string".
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

        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Must run after all the With blocks; calling it earlier would let the ID block reset
        ' Visible back to False.
        Call SetSetting()
    End Sub
    ''' <summary>
    ''' Holds the per-table overrides that sit on top of the constructor defaults; here only ID is
    ''' changed, kept visible but left out of the grid.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class


#End Region

#Region "MemberCoreWorkLog"

''' <summary>
''' Plain value holder for one work-log row of a member core: location codes, a responsible person's
''' name, address, phone, comment and a start/end period.
''' </summary>
Public Class MemberCoreWorkLogEntity
    ''' <summary>
    ''' Default table name, writable like every other property of this class.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreWorkLog"
    Private M_ID As [Decimal]
    Private M_Description As [String]
    Private M_MemberCore As [Decimal]
    ''' <summary>
    ''' BI_Country is Int16 while BI_Province and BI_City are Integer, so the country code has the
    ''' narrower range of -32768 to 32767.
    ''' </summary>
    Private M_BI_Country As Int16
    Private M_BI_Province As Integer
    Private M_BI_City As Integer
    Private M_FullNameOfMaster As [String]
    Private M_MainAddress As [String]
    Private M_MainTell As [String]
    Private M_Comment As [String]
    ''' <summary>
    ''' StartDate and EndDate are free strings; nothing here checks that EndDate follows StartDate
    ''' or that either one is a date.
    ''' </summary>
    Private M_StartDate As [String]
    Private M_EndDate As [String]
    Private M_Modifier As Integer
    Private M_ModifiedDate As [String]
    Private M_Creator As Integer
    Private M_CreatedDate As [String]
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Property ID() As [Decimal]
        Get
            Return M_ID
        End Get
        Set(ByVal value As [Decimal])
            M_ID = value
        End Set
    End Property
    Public Property Description() As [String]
        Get
            Return M_Description
        End Get
        Set(ByVal value As [String])
            M_Description = value
        End Set
    End Property
    Public Property MemberCore() As [Decimal]
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As [Decimal])
            M_MemberCore = value
        End Set
    End Property
    Public Property BI_Country() As Int16
        Get
            Return M_BI_Country
        End Get
        Set(ByVal value As Int16)
            M_BI_Country = value
        End Set
    End Property
    Public Property BI_Province() As Integer
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As Integer)
            M_BI_Province = value
        End Set
    End Property
    Public Property BI_City() As Integer
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As Integer)
            M_BI_City = value
        End Set
    End Property
    Public Property FullNameOfMaster() As [String]
        Get
            Return M_FullNameOfMaster
        End Get
        Set(ByVal value As [String])
            M_FullNameOfMaster = value
        End Set
    End Property
    Public Property MainAddress() As [String]
        Get
            Return M_MainAddress
        End Get
        Set(ByVal value As [String])
            M_MainAddress = value
        End Set
    End Property
    Public Property MainTell() As [String]
        Get
            Return M_MainTell
        End Get
        Set(ByVal value As [String])
            M_MainTell = value
        End Set
    End Property
    Public Property Comment() As [String]
        Get
            Return M_Comment
        End Get
        Set(ByVal value As [String])
            M_Comment = value
        End Set
    End Property
    Public Property StartDate() As [String]
        Get
            Return M_StartDate
        End Get
        Set(ByVal value As [String])
            M_StartDate = value
        End Set
    End Property
    Public Property EndDate() As [String]
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As [String])
            M_EndDate = value
        End Set
    End Property
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As [String]
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As [String])
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As [String]
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As [String])
            M_CreatedDate = value
        End Set
    End Property
End Class


#End Region
