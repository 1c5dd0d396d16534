''' <summary>
''' Holds the data shape of one activity-request row and its column descriptions, as two classes
''' that share no state. MemberCoreActivityRequestEntity is a plain value holder, one typed field
''' per column plus a settable table name. MemberCoreActivityRequest derives from BaseDataInfo and
''' describes each column as a ClsColumn with an English name, a display label, Visible and
''' ShowInGrid flags, a type tag and a foreign-key flag. Code that copies between the two must pair
''' properties by name. The column class adds NationalCode, MemberCoreValueOne, MemberCoreValueTwo
''' and MW_MemberCoreConfirmToPayType, which the entity does not have, and it has no TbName. The
''' constructor builds every column description and calls SetSetting last, so SetSetting's values
''' override anything set earlier.
''' </summary>
Public Class MemberCoreActivityRequestEntity

        'Table Name
    Protected M_TbName As String = "dbo.MemberCoreActivityRequest"
    ''' <summary>
    ''' TbName starts as the string in M_TbName above. The setter lets one entity point at another
    ''' table, and since the field is Protected, a subclass can change it too. The setter writes
    ''' Value while the parameter is value; VB names are case-insensitive, so both are the same
    ''' identifier.
    ''' </summary>
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = Value
        End Set
    End Property

    ''' <summary>
    ''' The row key is a Decimal, like every ID-style reference in this entity. The column class
    ''' tags these as "numeric", and a new entity holds 0 here until a caller sets it.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As Decimal)
            Me.M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' This field is stored as a Decimal reference. The column class marks it as a foreign key,
    ''' hides it, and gives it no separate display label.
    ''' </summary>
    Private M_MemberCoreActivitySanad As Decimal
    Public Property MemberCoreActivitySanad() As Decimal
        Get
            Return Me.M_MemberCoreActivitySanad
        End Get
        Set(ByVal value As Decimal)
            Me.M_MemberCoreActivitySanad = value
        End Set
    End Property

    ''' <summary>
    ''' The column class marks this reference as a foreign key and sets both Visible and ShowInGrid
    ''' to False, so it never surfaces through that description.
    ''' </summary>
    Private M_OwnerRegisterInfo As Decimal
    Public Property OwnerRegisterInfo() As Decimal
        Get
            Return Me.M_OwnerRegisterInfo
        End Get
        Set(ByVal value As Decimal)
            Me.M_OwnerRegisterInfo = value
        End Set
    End Property

    ''' <summary>
    ''' ProjectNIDCopy and ProjectNID are independent Decimal values, and nothing in this class
    ''' keeps them equal. The column class hides the copy but shows ProjectNID in the grid.
    ''' </summary>
    Private M_ProjectNIDCopy As Decimal
    Public Property ProjectNIDCopy() As Decimal
        Get
            Return Me.M_ProjectNIDCopy
        End Get
        Set(ByVal value As Decimal)
            Me.M_ProjectNIDCopy = value
        End Set
    End Property

    ''' <summary>
    ''' ProjectNID is the Decimal that the exception entity in the next file also carries with the
    ''' same type, so the value can pass between the two without conversion.
    ''' </summary>
    Private M_ProjectNID As Decimal
    Public Property ProjectNID() As Decimal
        Get
            Return Me.M_ProjectNID
        End Get
        Set(ByVal value As Decimal)
            Me.M_ProjectNID = value
        End Set
    End Property

	''' <summary>
	''' RefNO is plain text, not a number. It stays Nothing until set, and the column class tags it
	''' "string" and shows it in the grid.
	''' </summary>
	Private M_RefNO As String
	Public Property RefNO() As String
		Get
			Return M_RefNO
		End Get
		Set(ByVal value As String)
			M_RefNO = value
		End Set
	End Property

    ''' <summary>
    ''' The column class tags MemberCore as a numeric foreign key that is both visible and shown in
    ''' the grid.
    ''' </summary>
    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return Me.M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            Me.M_MemberCore = value
        End Set
    End Property

    ''' <summary>
    ''' This foreign key is held as a Decimal. The column class hides it and leaves its ShowInGrid
    ''' at ClsColumn's default.
    ''' </summary>
    Private M_TaskTemplateHistory As Decimal
    Public Property TaskTemplateHistory() As Decimal
        Get
            Return Me.M_TaskTemplateHistory
        End Get
        Set(ByVal value As Decimal)
            Me.M_TaskTemplateHistory = value
        End Set
    End Property

    ''' <summary>
    ''' The MW_ values here are Int16, which runs from -32768 to 32767. Converting a larger number
    ''' into this property at run time throws an OverflowException; it does not wrap.
    ''' </summary>
    Private M_MW_MemberCourse As Int16
    Public Property MW_MemberCourse() As Int16
        Get
            Return Me.M_MW_MemberCourse
        End Get
        Set(ByVal value As Int16)
            Me.M_MW_MemberCourse = value
        End Set
    End Property

    ''' <summary>
    ''' This is an Int16 like MW_MemberCourse. The column class makes it visible but not shown in
    ''' the grid, because the two flags are set separately.
    ''' </summary>
    Private M_MW_MemberTask As Int16
    Public Property MW_MemberTask() As Int16
        Get
            Return Me.M_MW_MemberTask
        End Get
        Set(ByVal value As Int16)
            Me.M_MW_MemberTask = value
        End Set
    End Property

    ''' <summary>
    ''' Dates and times in this entity are kept as strings, with no parsing or format check. Any
    ''' sorting or comparing of them elsewhere works on text, so a consistent format is up to the
    ''' caller.
    ''' </summary>
    Private M_RequestDateTime As String
    Public Property RequestDateTime() As String
        Get
            Return Me.M_RequestDateTime
        End Get
        Set(ByVal value As String)
            Me.M_RequestDateTime = value
        End Set
    End Property

    ''' <summary>
    ''' This holds a name as free text, not a key, so it is not tied to Creator or Modifier.
    ''' </summary>
    Private M_RequestUserFullName As String
    Public Property RequestUserFullName() As String
        Get
            Return Me.M_RequestUserFullName
        End Get
        Set(ByVal value As String)
            Me.M_RequestUserFullName = value
        End Set
    End Property

    ''' <summary>
    ''' This date is a string, stored as given, and is separate from RequestDateTime.
    ''' </summary>
    Private M_ConfirmMemberDateTime As String
    Public Property ConfirmMemberDateTime() As String
        Get
            Return Me.M_ConfirmMemberDateTime
        End Get
        Set(ByVal value As String)
            Me.M_ConfirmMemberDateTime = value
        End Set
    End Property

    ''' <summary>
    ''' This holds free text. Nothing limits its length here, so any limit comes from the table.
    ''' </summary>
    Private M_MemberComment As String
    Public Property MemberComment() As String
        Get
            Return Me.M_MemberComment
        End Get
        Set(ByVal value As String)
            Me.M_MemberComment = value
        End Set
    End Property

    ''' <summary>
    ''' This is an Int16 like the other MW_ fields, but in the column class it is the only MW_
    ''' column with IsForignKey set to False.
    ''' </summary>
    Private M_MW_MemberCoreType As Int16
    Public Property MW_MemberCoreType() As Int16
        Get
            Return Me.M_MW_MemberCoreType
        End Get
        Set(ByVal value As Int16)
            Me.M_MW_MemberCoreType = value
        End Set
    End Property

    ''' <summary>
    ''' The status is an Int16 code. Nothing in this class checks its range or how one status may
    ''' change to another.
    ''' </summary>
    Private M_MW_ActivityRequestStatuseType As Int16
    Public Property MW_ActivityRequestStatuseType() As Int16
        Get
            Return Me.M_MW_ActivityRequestStatuseType
        End Get
        Set(ByVal value As Int16)
            Me.M_MW_ActivityRequestStatuseType = value
        End Set
    End Property

    ''' <summary>
    ''' This is an Integer, not a Decimal like the other references. The column class still tags it
    ''' as a numeric foreign key.
    ''' </summary>
    Private M_BI_TariffGroupProject As Integer
    Public Property BI_TariffGroupProject() As Integer
        Get
            Return Me.M_BI_TariffGroupProject
        End Get
        Set(ByVal value As Integer)
            Me.M_BI_TariffGroupProject = value
        End Set
    End Property

    ''' <summary>
    ''' The money fields are Integer, so they hold whole amounts up to 2,147,483,647. A fractional
    ''' number converted into them is rounded to even: 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private M_PayValue As Integer
    Public Property PayValue() As Integer
        Get
            Return Me.M_PayValue
        End Get
        Set(ByVal value As Integer)
            Me.M_PayValue = value
        End Set
    End Property

    ''' <summary>
    ''' MetrajProject is the entity's only Double, so it is the only field that keeps a fractional
    ''' value such as 125.75 as given.
    ''' </summary>
    Private M_MetrajProject As Double
    Public Property MetrajProject() As Double
        Get
            Return Me.M_MetrajProject
        End Get
        Set(ByVal value As Double)
            Me.M_MetrajProject = value
        End Set
    End Property

    ''' <summary>
    ''' FloorCount is a whole-number Integer. The column class shows it both on screen and in the
    ''' grid.
    ''' </summary>
    Private M_FloorCount As Integer
    Public Property FloorCount() As Integer
        Get
            Return Me.M_FloorCount
        End Get
        Set(ByVal value As Integer)
            Me.M_FloorCount = value
        End Set
    End Property

    ''' <summary>
    ''' This class never derives TotalPayValue from PayValue, MetrajProject or FloorCount. It stores
    ''' exactly what the caller assigns.
    ''' </summary>
    Private M_TotalPayValue As Integer
    Public Property TotalPayValue() As Integer
        Get
            Return Me.M_TotalPayValue
        End Get
        Set(ByVal value As Integer)
            Me.M_TotalPayValue = value
        End Set
    End Property

    ''' <summary>
    ''' This is a single Integer total. The column class also describes MemberCoreValueOne and
    ''' MemberCoreValueTwo, which have no fields here.
    ''' </summary>
    Private M_MemberCoreValue As Integer
    Public Property MemberCoreValue() As Integer
        Get
            Return Me.M_MemberCoreValue
        End Get
        Set(ByVal value As Integer)
            Me.M_MemberCoreValue = value
        End Set
    End Property

    ''' <summary>
    ''' ESIValue is a separate stored Integer. No code here checks that it and MemberCoreValue add
    ''' up to TotalPayValue.
    ''' </summary>
    Private M_ESIValue As Integer
    Public Property ESIValue() As Integer
        Get
            Return Me.M_ESIValue
        End Get
        Set(ByVal value As Integer)
            Me.M_ESIValue = value
        End Set
    End Property

    ''' <summary>
    ''' An account number kept as a String keeps any leading zeros and non-digit characters that a
    ''' numeric type would drop.
    ''' </summary>
    Private M_AccountNumber As String
    Public Property AccountNumber() As String
        Get
            Return Me.M_AccountNumber
        End Get
        Set(ByVal value As String)
            Me.M_AccountNumber = value
        End Set
    End Property

    ''' <summary>
    ''' This payment reference is text, like RefPayMemberCore below. Each is stored exactly as
    ''' entered.
    ''' </summary>
    Private M_RefPayActivity As String
    Public Property RefPayActivity() As String
        Get
            Return Me.M_RefPayActivity
        End Get
        Set(ByVal value As String)
            Me.M_RefPayActivity = value
        End Set
    End Property

    ''' <summary>
    ''' RefPayMemberCore, DatePayMemberCore and UserPayMemberCore record one payment step together.
    ''' This class does not require them to be filled together.
    ''' </summary>
    Private M_RefPayMemberCore As String
    Public Property RefPayMemberCore() As String
        Get
            Return Me.M_RefPayMemberCore
        End Get
        Set(ByVal value As String)
            Me.M_RefPayMemberCore = value
        End Set
    End Property

    ''' <summary>
    ''' The payment date is a string and is stored without any format check.
    ''' </summary>
    Private M_DatePayMemberCore As String
    Public Property DatePayMemberCore() As String
        Get
            Return Me.M_DatePayMemberCore
        End Get
        Set(ByVal value As String)
            Me.M_DatePayMemberCore = value
        End Set
    End Property

    ''' <summary>
    ''' This is held as text, unlike Creator and Modifier, which are Integer.
    ''' </summary>
    Private M_UserPayMemberCore As String
    Public Property UserPayMemberCore() As String
        Get
            Return Me.M_UserPayMemberCore
        End Get
        Set(ByVal value As String)
            Me.M_UserPayMemberCore = value
        End Set
    End Property

    ''' <summary>
    ''' The FishOwner fields below (date, user, rejection text and comment) are separate strings,
    ''' and no code here ties them together.
    ''' </summary>
    Private M_DateConfirmFishOwner As String
    Public Property DateConfirmFishOwner() As String
        Get
            Return Me.M_DateConfirmFishOwner
        End Get
        Set(ByVal value As String)
            Me.M_DateConfirmFishOwner = value
        End Set
    End Property

    ''' <summary>
    ''' The user is held as text, in the same way as the other confirmation users.
    ''' </summary>
    Private M_UserConfirmFishOwner As String
    Public Property UserConfirmFishOwner() As String
        Get
            Return Me.M_UserConfirmFishOwner
        End Get
        Set(ByVal value As String)
            Me.M_UserConfirmFishOwner = value
        End Set
    End Property

    ''' <summary>
    ''' This confirmation date is a string and is separate from ConfirmMemberDateTime.
    ''' </summary>
    Private M_DateConfirmMemberCoreValue As String
    Public Property DateConfirmMemberCoreValue() As String
        Get
            Return Me.M_DateConfirmMemberCoreValue
        End Get
        Set(ByVal value As String)
            Me.M_DateConfirmMemberCoreValue = value
        End Set
    End Property

    ''' <summary>
    ''' This user field pairs by name with DateConfirmMemberCoreValue above. Only the names link the
    ''' two.
    ''' </summary>
    Private M_UserConfirmMemberCoreValue As String
    Public Property UserConfirmMemberCoreValue() As String
        Get
            Return Me.M_UserConfirmMemberCoreValue
        End Get
        Set(ByVal value As String)
            Me.M_UserConfirmMemberCoreValue = value
        End Set
    End Property

    ''' <summary>
    ''' This is free text, and it may be set whether or not the confirmation fields are filled.
    ''' </summary>
    Private M_RejectConfirmFishOwner As String
    Public Property RejectConfirmFishOwner() As String
        Get
            Return Me.M_RejectConfirmFishOwner
        End Get
        Set(ByVal value As String)
            Me.M_RejectConfirmFishOwner = value
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are Integer, while their dates are strings. Nothing here fills them
    ''' automatically, so a new entity holds 0 and Nothing until the caller sets them.
    ''' </summary>
    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return Me.M_Modifier
        End Get
        Set(ByVal value As Integer)
            Me.M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return Me.M_ModifiedDate
        End Get
        Set(ByVal value As String)
            Me.M_ModifiedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Creator is an Integer that starts at 0. No constructor or default assigns it.
    ''' </summary>
    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return Me.M_Creator
        End Get
        Set(ByVal value As Integer)
            Me.M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return Me.M_CreatedDate
        End Get
        Set(ByVal value As String)
            Me.M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' CommentFishOwner is declared last. The column class hides it and uses its English name as
    ''' the display label.
    ''' </summary>
    Private M_CommentFishOwner As String
    Public Property CommentFishOwner() As String
        Get
            Return Me.M_CommentFishOwner
        End Get
        Set(ByVal value As String)
            Me.M_CommentFishOwner = value
        End Set
    End Property

End Class


''' <summary>
''' Describes each column of the same table as a ClsColumn, not a value. The constructor fills each
''' description, and BaseDataInfo is the base type.
''' </summary>
Public Class MemberCoreActivityRequest
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each backing field is created with New where it is declared. In VB these initializers run
    ''' right after MyBase.New, so the With blocks in the constructor find live objects instead of
    ''' Nothing.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The setter replaces the whole ClsColumn object. A replacement does not get the names and
    ''' flags the constructor set unless the caller configures it too.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ID = value
        End Set
    End Property

    Private M_MemberCoreActivitySanad As New ClsColumn
    Public Property MemberCoreActivitySanad() As ClsColumn
        Get
            Return Me.M_MemberCoreActivitySanad
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MemberCoreActivitySanad = value
        End Set
    End Property

    Private M_OwnerRegisterInfo As New ClsColumn
    Public Property OwnerRegisterInfo() As ClsColumn
        Get
            Return Me.M_OwnerRegisterInfo
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_OwnerRegisterInfo = value
        End Set
    End Property

    Private M_ProjectNIDCopy As New ClsColumn
    Public Property ProjectNIDCopy() As ClsColumn
        Get
            Return Me.M_ProjectNIDCopy
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ProjectNIDCopy = value
        End Set
    End Property

    Private M_ProjectNID As New ClsColumn
    Public Property ProjectNID() As ClsColumn
        Get
            Return Me.M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ProjectNID = value
        End Set
    End Property

	''' <summary>
	''' RefNO is the ClsColumn for the request number. The constructor tags it "string" and shows it
	''' in the grid.
	''' </summary>
	Private M_RefNO As New ClsColumn
	Public Property RefNO() As ClsColumn
		Get
			Return M_RefNO
		End Get
		Set(ByVal value As ClsColumn)
			M_RefNO = value
		End Set
	End Property

    Private M_MemberCore As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return Me.M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MemberCore = value
        End Set
    End Property

    Private M_AccountNumber As New ClsColumn
    Public Property AccountNumber() As ClsColumn
        Get
            Return Me.M_AccountNumber
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_AccountNumber = value
        End Set
    End Property

    ''' <summary>
    ''' NationalCode has no matching field in MemberCoreActivityRequestEntity, so code that copies
    ''' by name finds nothing to pair it with.
    ''' </summary>
    Private M_NationalCode As New ClsColumn
    Public Property NationalCode() As ClsColumn
        Get
            Return Me.M_NationalCode
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_NationalCode = value
        End Set
    End Property

    Private M_TaskTemplateHistory As New ClsColumn
    Public Property TaskTemplateHistory() As ClsColumn
        Get
            Return Me.M_TaskTemplateHistory
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_TaskTemplateHistory = value
        End Set
    End Property

    ''' <summary>
    ''' The MW_ column objects are configured as foreign keys in the constructor, except
    ''' MW_MemberCoreType.
    ''' </summary>
    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return Me.M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_MemberCourse = value
        End Set
    End Property

    Private M_MW_MemberTask As New ClsColumn
    Public Property MW_MemberTask() As ClsColumn
        Get
            Return Me.M_MW_MemberTask
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_MemberTask = value
        End Set
    End Property

    Private M_RequestDateTime As New ClsColumn
    Public Property RequestDateTime() As ClsColumn
        Get
            Return Me.M_RequestDateTime
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_RequestDateTime = value
        End Set
    End Property

    Private M_RequestUserFullName As New ClsColumn
    Public Property RequestUserFullName() As ClsColumn
        Get
            Return Me.M_RequestUserFullName
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_RequestUserFullName = value
        End Set
    End Property

    Private M_ConfirmMemberDateTime As New ClsColumn
    Public Property ConfirmMemberDateTime() As ClsColumn
        Get
            Return Me.M_ConfirmMemberDateTime
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ConfirmMemberDateTime = value
        End Set
    End Property

    Private M_MemberComment As New ClsColumn
    Public Property MemberComment() As ClsColumn
        Get
            Return Me.M_MemberComment
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MemberComment = value
        End Set
    End Property

    Private M_MW_MemberCoreType As New ClsColumn
    Public Property MW_MemberCoreType() As ClsColumn
        Get
            Return Me.M_MW_MemberCoreType
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_MemberCoreType = value
        End Set
    End Property

    ''' <summary>
    ''' The status column is visible but not shown in the grid.
    ''' </summary>
    Private M_MW_ActivityRequestStatuseType As New ClsColumn
    Public Property MW_ActivityRequestStatuseType() As ClsColumn
        Get
            Return Me.M_MW_ActivityRequestStatuseType
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_ActivityRequestStatuseType = value
        End Set
    End Property

    Private M_BI_TariffGroupProject As New ClsColumn
    Public Property BI_TariffGroupProject() As ClsColumn
        Get
            Return Me.M_BI_TariffGroupProject
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_BI_TariffGroupProject = value
        End Set
    End Property

    Private M_PayValue As New ClsColumn
    Public Property PayValue() As ClsColumn
        Get
            Return Me.M_PayValue
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_PayValue = value
        End Set
    End Property

    Private M_MetrajProject As New ClsColumn
    Public Property MetrajProject() As ClsColumn
        Get
            Return Me.M_MetrajProject
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MetrajProject = value
        End Set
    End Property

    Private M_FloorCount As New ClsColumn
    Public Property FloorCount() As ClsColumn
        Get
            Return Me.M_FloorCount
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_FloorCount = value
        End Set
    End Property

    Private M_TotalPayValue As New ClsColumn
    Public Property TotalPayValue() As ClsColumn
        Get
            Return Me.M_TotalPayValue
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_TotalPayValue = value
        End Set
    End Property

    Private M_MemberCoreValue As New ClsColumn
    Public Property MemberCoreValue() As ClsColumn
        Get
            Return Me.M_MemberCoreValue
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MemberCoreValue = value
        End Set
    End Property

	''' <summary>
	''' MemberCoreValueOne and MemberCoreValueTwo exist only in this class. Their display labels
	''' mention 70 and 30 percent, but no code here computes or checks that split from
	''' MemberCoreValue.
	''' </summary>
	Private M_MemberCoreValueOne As New ClsColumn
    Public Property MemberCoreValueOne() As ClsColumn
		Get
			Return M_MemberCoreValueOne
		End Get
		Set(ByVal value As ClsColumn)
			M_MemberCoreValueOne = value
		End Set
	End Property


    Private M_MemberCoreValueTwo As New ClsColumn
	Public Property MemberCoreValueTwo() As ClsColumn
		Get
			Return M_MemberCoreValueTwo
		End Get
		Set(ByVal value As ClsColumn)
			M_MemberCoreValueTwo = value
		End Set
	End Property


    Private M_ESIValue As New ClsColumn
    Public Property ESIValue() As ClsColumn
        Get
            Return Me.M_ESIValue
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ESIValue = value
        End Set
    End Property

    ''' <summary>
    ''' The payment and confirmation columns below follow the entity's string fields one for one, by
    ''' name.
    ''' </summary>
    Private M_RefPayActivity As New ClsColumn
    Public Property RefPayActivity() As ClsColumn
        Get
            Return Me.M_RefPayActivity
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_RefPayActivity = value
        End Set
    End Property

    Private M_RefPayMemberCore As New ClsColumn
    Public Property RefPayMemberCore() As ClsColumn
        Get
            Return Me.M_RefPayMemberCore
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_RefPayMemberCore = value
        End Set
    End Property

    Private M_DatePayMemberCore As New ClsColumn
    Public Property DatePayMemberCore() As ClsColumn
        Get
            Return Me.M_DatePayMemberCore
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_DatePayMemberCore = value
        End Set
    End Property

    Private M_UserPayMemberCore As New ClsColumn
    Public Property UserPayMemberCore() As ClsColumn
        Get
            Return Me.M_UserPayMemberCore
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_UserPayMemberCore = value
        End Set
    End Property

    Private M_DateConfirmFishOwner As New ClsColumn
    Public Property DateConfirmFishOwner() As ClsColumn
        Get
            Return Me.M_DateConfirmFishOwner
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_DateConfirmFishOwner = value
        End Set
    End Property

    Private M_UserConfirmFishOwner As New ClsColumn
    Public Property UserConfirmFishOwner() As ClsColumn
        Get
            Return Me.M_UserConfirmFishOwner
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_UserConfirmFishOwner = value
        End Set
    End Property

    Private M_DateConfirmMemberCoreValue As New ClsColumn
    Public Property DateConfirmMemberCoreValue() As ClsColumn
        Get
            Return Me.M_DateConfirmMemberCoreValue
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_DateConfirmMemberCoreValue = value
        End Set
    End Property

    Private M_UserConfirmMemberCoreValue As New ClsColumn
    Public Property UserConfirmMemberCoreValue() As ClsColumn
        Get
            Return Me.M_UserConfirmMemberCoreValue
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_UserConfirmMemberCoreValue = value
        End Set
    End Property

    Private M_RejectConfirmFishOwner As New ClsColumn
    Public Property RejectConfirmFishOwner() As ClsColumn
        Get
            Return Me.M_RejectConfirmFishOwner
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_RejectConfirmFishOwner = value
        End Set
    End Property

    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return Me.M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return Me.M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return Me.M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return Me.M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' CommentFishOwner is the last column that has a counterpart in the entity.
    ''' </summary>
    Private M_CommentFishOwner As New ClsColumn
    Public Property CommentFishOwner() As ClsColumn
        Get
            Return Me.M_CommentFishOwner
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_CommentFishOwner = value
        End Set
    End Property

    ''' <summary>
    ''' This column has no entity field. Its DefineType is "string", while the other MW_ columns are
    ''' tagged "numeric".
    ''' </summary>
    Private M_MW_MemberCoreConfirmToPayType As New ClsColumn
    Public Property MW_MemberCoreConfirmToPayType() As ClsColumn
        Get
            Return Me.M_MW_MemberCoreConfirmToPayType
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_MemberCoreConfirmToPayType = value
        End Set
    End Property

    ''' <summary>
    ''' MyBase.New runs first so that BaseDataInfo is set up. Each column is then filled in the
    ''' order it was declared, and SetSetting must stay last because it overrides flags set here.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This block sets Visible to False, but SetSetting later sets it to True. ID therefore
        ' ends up visible but not shown in the grid.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The display label is the same as the English name here, as it is for ID and
        ' CommentFishOwner, so no translated label is shown for these.
        With Me.MemberCoreActivitySanad
            .ColEngName = "MemberCoreActivitySanad"
            .ColFrsName = "MemberCoreActivitySanad"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Both Visible and ShowInGrid are False here, so this column is hidden everywhere these
        ' flags are read.
        With Me.OwnerRegisterInfo
            .ColEngName = "OwnerRegisterInfo"
            .ColFrsName = "مالک"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.ProjectNIDCopy
            .ColEngName = "ProjectNIDCopy"
            .ColFrsName = "کپی بنا"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' ProjectNID is one of the few foreign keys shown both on screen and in the grid.
        With Me.ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.RefNO
            .ColEngName = "RefNO"
            .ColFrsName = "شماره درخواست بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' This foreign key is shown in the grid, unlike MemberCoreActivitySanad and
        ' TaskTemplateHistory.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "مهندس/شرکت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' AccountNumber and NationalCode are tagged "string" and are not foreign keys, which
        ' matches the entity's String type for AccountNumber.
        With Me.AccountNumber
            .ColEngName = "AccountNumber"
            .ColFrsName = "شماره حساب"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "شماره ملی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' ShowInGrid is not set here, so it keeps whatever default ClsColumn gives it. The same is
        ' true for every block that omits it.
        With Me.TaskTemplateHistory
            .ColEngName = "TaskTemplateHistory"
            .ColFrsName = "قالب تقاضا"
            .Visible = False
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

        ' The column is visible but has ShowInGrid set to False, which shows that the two flags
        ' act on their own.
        With Me.MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.RequestDateTime
            .ColEngName = "RequestDateTime"
            .ColFrsName = "تاریخ درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' ShowInGrid is omitted here, so this column's grid flag depends on ClsColumn's default.
        With Me.RequestUserFullName
            .ColEngName = "RequestUserFullName"
            .ColFrsName = "کاربرثبت درخواست"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.ConfirmMemberDateTime
            .ColEngName = "ConfirmMemberDateTime"
            .ColFrsName = "تاریخ تاییدمهندس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.MemberComment
            .ColEngName = "MemberComment"
            .ColFrsName = "توضیح مهندس"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' IsForignKey is False here, unlike every other MW_ column.
        With Me.MW_MemberCoreType
            .ColEngName = "MW_MemberCoreType"
            .ColFrsName = "نوع حقیقی یا حقوقی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The status is a visible foreign key with ShowInGrid set to False.
        With Me.MW_ActivityRequestStatuseType
            .ColEngName = "MW_ActivityRequestStatuseType"
            .ColFrsName = "وضعیت درخواست"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The tariff reference is hidden, and its ShowInGrid keeps ClsColumn's default.
        With Me.BI_TariffGroupProject
            .ColEngName = "BI_TariffGroupProject"
            .ColFrsName = "تعرفه"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' PayValue is visible, but its grid flag is left at the default.
        With Me.PayValue
            .ColEngName = "PayValue"
            .ColFrsName = "مبلغ پایه تعرفه"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The column is tagged "numeric" even though the entity holds a Double. The tag does not
        ' tell integers from fractions.
        With Me.MetrajProject
            .ColEngName = "MetrajProject"
            .ColFrsName = "متراژ محاسبه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.FloorCount
            .ColEngName = "FloorCount"
            .ColFrsName = "طبقات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The money columns TotalPayValue, MemberCoreValue and ESIValue are all visible and shown
        ' in the grid.
        With Me.TotalPayValue
            .ColEngName = "TotalPayValue"
            .ColFrsName = "واریزی مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.MemberCoreValue
            .ColEngName = "MemberCoreValue"
            .ColFrsName = "سهم کل مهندس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' MemberCoreValueOne is shown in the grid, but MemberCoreValueTwo below is not.
        With Me.MemberCoreValueOne
            .ColEngName = "MemberCoreValueOne"
            .ColFrsName = "سهم 70درصد مهندس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.MemberCoreValueTwo
            .ColEngName = "MemberCoreValueTwo"
            .ColFrsName = "سهم 30درصد مهندس"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.ESIValue
            .ColEngName = "ESIValue"
            .ColFrsName = "سهم سازمان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The payment reference columns are visible, but they leave ShowInGrid at the default.
        With Me.RefPayActivity
            .ColEngName = "RefPayActivity"
            .ColFrsName = "شماره واریز مالک"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.RefPayMemberCore
            .ColEngName = "RefPayMemberCore"
            .ColFrsName = "شماره واریز به مهندس"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The payment date is visible but is explicitly kept out of the grid.
        With Me.DatePayMemberCore
            .ColEngName = "DatePayMemberCore"
            .ColFrsName = "تاریخ واریز به مهندس"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.UserPayMemberCore
            .ColEngName = "UserPayMemberCore"
            .ColFrsName = "کاربرثبت واریز به مهندس"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Both the date and the user for the FishOwner confirmation are visible but kept out of
        ' the grid.
        With Me.DateConfirmFishOwner
            .ColEngName = "DateConfirmFishOwner"
            .ColFrsName = "تاریخ تایید واریزی مالک"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.UserConfirmFishOwner
            .ColEngName = "UserConfirmFishOwner"
            .ColFrsName = "کاربرتاییدواریزی مالک"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The date and the user for the MemberCoreValue confirmation are shown in the grid.
        With Me.DateConfirmMemberCoreValue
            .ColEngName = "DateConfirmMemberCoreValue"
            .ColFrsName = "تاریخ تایید70درصد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.UserConfirmMemberCoreValue
            .ColEngName = "UserConfirmMemberCoreValue"
            .ColFrsName = "کاربرتاییدواریزی به مهندس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The rejection text is visible and shown in the grid.
        With Me.RejectConfirmFishOwner
            .ColEngName = "RejectConfirmFishOwner"
            .ColFrsName = "توضیح عدم پذیرش واریزی مهندس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Modifier and Creator are tagged "numeric", while ModifiedDate and CreatedDate are tagged
        ' "string". This matches the entity's types.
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
            .ColFrsName = "کاربر ایجاد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ایجاد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' CommentFishOwner is the only entity-backed column, besides the hidden key-style ones,
        ' that is kept hidden.
        With Me.CommentFishOwner
            .ColEngName = "CommentFishOwner"
            .ColFrsName = "CommentFishOwner"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' This is the last column to be configured, so SetSetting is the only code that runs after
        ' it.
        With Me.MW_MemberCoreConfirmToPayType
            .ColEngName = "MW_MemberCoreConfirmToPayType"
            .ColFrsName = "نحوه تایید"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = True
        End With

        ' SetSetting is called last on purpose. Moving it earlier would let the ID block set
        ' Visible back to False.
        SetSetting()
    End Sub

    ''' <summary>
    ''' SetSetting is Private and in this class is called only from the constructor. It changes only
    ''' the ID column, giving it ShowInGrid False and Visible True.
    ''' </summary>
    Private Sub SetSetting()

        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub
End Class
