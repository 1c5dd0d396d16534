''' <summary>
''' Holds one message row as plain typed values whose names match the ColEngName values in
''' MemberCoreMassage, with TbName defaulting to "dbo.MemberCoreMassage". Columns tagged "numeric"
''' there become Decimal, Int32 or Int16 here, and every date or time is a String. The class only
''' stores what it is given: no property validates, converts or fills a value.
''' </summary>
Public Class MemberCoreMassageEntity

    ''' <summary>
    ''' TbName is settable, so the same entity can be pointed at another table name. Nothing here
    ''' checks the name.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreMassage"
    ''' <summary>
    ''' Numeric fields read as 0 and String fields as Nothing until assigned, so an unsaved row's ID
    ''' is 0.
    ''' </summary>
    Private M_ID As Decimal
    ''' <summary>
    ''' ParentID has the same Decimal type as ID, so an ID value can be copied into it directly.
    ''' </summary>
    Private M_ParentID As Decimal
    Private M_MassageCode As Decimal
    ''' <summary>
    ''' MW_MassageType and MW_MassageFlowType are Int16. A value outside -32768 to 32767 fails when
    ''' converted for assignment to them, while BI_MassageGroup accepts the full Int32 range.
    ''' </summary>
    Private M_MW_MassageType As Int16
    Private M_BI_MassageGroup As Int32
    ''' <summary>
    ''' MassageDate and MassageTime are separate Strings, and no code here checks that they are set
    ''' together or in any format.
    ''' </summary>
    Private M_MassageDate As String
    Private M_MassageTime As String
    Private M_MassageComment As String
    ''' <summary>
    ''' The sender and receiver keys are Decimal, while SenderFullName and RecieverFullName are
    ''' independent Strings. Nothing in this class keeps the names in step with the key values.
    ''' </summary>
    Private M_PersonelAgentSender As Decimal
    Private M_PersonelAgentReciever As Decimal
    Private M_SenderFullName As String
    Private M_RecieverFullName As String
    ''' <summary>
    ''' Modifier and Creator are Int32, narrower than the Decimal sender and receiver keys, so the
    ''' two kinds of value are not interchangeable without conversion.
    ''' </summary>
    Private M_Modifier As Int32
    Private M_ModifiedDate As String
    Private M_Creator As Int32
    Private M_CreatedDate As String
    Private M_FileUrl As String
    Private M_SubjectMassage As String
    Private M_ResponseDateTime As String
    Private M_MW_MassageFlowType As Int16
    Private M_DoneComment As String
    Private M_SysComment As String
    Private M_MemberCoreForm As Decimal
    Private M_MemberCore As Decimal

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID's getter and setter pass the Decimal through unchanged, and the remaining properties
    ''' follow the same pattern.
    ''' </summary>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Public Property ParentID() As Decimal
        Get
            Return M_ParentID
        End Get
        Set(ByVal value As Decimal)
            M_ParentID = value
        End Set
    End Property
    Public Property MassageCode() As Decimal
        Get
            Return M_MassageCode
        End Get
        Set(ByVal value As Decimal)
            M_MassageCode = value
        End Set
    End Property
    ''' <summary>
    ''' Because this property is Int16, a caller holding an Int32 code must convert it, and that
    ''' conversion fails for values outside the Int16 range.
    ''' </summary>
    Public Property MW_MassageType() As Int16
        Get
            Return M_MW_MassageType
        End Get
        Set(ByVal value As Int16)
            M_MW_MassageType = value
        End Set
    End Property
    Public Property BI_MassageGroup() As Int32
        Get
            Return M_BI_MassageGroup
        End Get
        Set(ByVal value As Int32)
            M_BI_MassageGroup = value
        End Set
    End Property
    Public Property MassageDate() As String
        Get
            Return M_MassageDate
        End Get
        Set(ByVal value As String)
            M_MassageDate = value
        End Set
    End Property
    Public Property MassageTime() As String
        Get
            Return M_MassageTime
        End Get
        Set(ByVal value As String)
            M_MassageTime = value
        End Set
    End Property
    Public Property MassageComment() As String
        Get
            Return M_MassageComment
        End Get
        Set(ByVal value As String)
            M_MassageComment = value
        End Set
    End Property
    ''' <summary>
    ''' PersonelAgentSender holds the numeric sender key. The entity never derives SenderFullName
    ''' from it.
    ''' </summary>
    Public Property PersonelAgentSender() As Decimal
        Get
            Return M_PersonelAgentSender
        End Get
        Set(ByVal value As Decimal)
            M_PersonelAgentSender = value
        End Set
    End Property
    Public Property PersonelAgentReciever() As Decimal
        Get
            Return M_PersonelAgentReciever
        End Get
        Set(ByVal value As Decimal)
            M_PersonelAgentReciever = value
        End Set
    End Property
    Public Property SenderFullName() As String
        Get
            Return M_SenderFullName
        End Get
        Set(ByVal value As String)
            M_SenderFullName = value
        End Set
    End Property
    Public Property RecieverFullName() As String
        Get
            Return M_RecieverFullName
        End Get
        Set(ByVal value As String)
            M_RecieverFullName = value
        End Set
    End Property
    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Int32)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Int32)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
    Public Property FileUrl() As String
        Get
            Return M_FileUrl
        End Get
        Set(ByVal value As String)
            M_FileUrl = value
        End Set
    End Property
    Public Property SubjectMassage() As String
        Get
            Return M_SubjectMassage
        End Get
        Set(ByVal value As String)
            M_SubjectMassage = value
        End Set
    End Property
    ''' <summary>
    ''' ResponseDateTime stays Nothing until assigned, so an unset value is distinguishable from an
    ''' empty string.
    ''' </summary>
    Public Property ResponseDateTime() As String
        Get
            Return M_ResponseDateTime
        End Get
        Set(ByVal value As String)
            M_ResponseDateTime = value
        End Set
    End Property
    ''' <summary>
    ''' This property is Int16, the same as MW_MassageType, with the same range limit on assignment.
    ''' </summary>
    Public Property MW_MassageFlowType() As Int16
        Get
            Return M_MW_MassageFlowType
        End Get
        Set(ByVal value As Int16)
            M_MW_MassageFlowType = value
        End Set
    End Property
    Public Property DoneComment() As String
        Get
            Return M_DoneComment
        End Get
        Set(ByVal value As String)
            M_DoneComment = value
        End Set
    End Property
    Public Property SysComment() As String
        Get
            Return M_SysComment
        End Get
        Set(ByVal value As String)
            M_SysComment = value
        End Set
    End Property
    Public Property MemberCoreForm() As Decimal
        Get
            Return M_MemberCoreForm
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreForm = value
        End Set
    End Property
    ''' <summary>
    ''' MemberCore is Decimal, the same type MemberCoreLicenseHistoryEntity and
    ''' MemberCoreMissionEntity use for their MemberCore fields.
    ''' </summary>
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

End Class
