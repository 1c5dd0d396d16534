''' <summary>
''' Holds one condemnation log row with the same fields as MemberCoreCondemnationEntity, except that
''' the condemnation type is held as text. It adds string fields for CondemnationKhahan,
''' CondemnationKhande, the document fields, the vote, the status and UserAction. Each value sits in
''' a private backing field behind a public property with no checks. TbName defaults to
''' dbo.MemberCoreCondemnationLog and is writable per instance. Any copy from
''' MemberCoreCondemnationEntity needs its Integer BI_CondemnationType turned into the String
''' CondemnationType.
''' </summary>
Public Class MemberCoreCondemnationLogEntity

    ''' <summary>
    ''' The field initializer runs per instance, so reassigning TbName on one object leaves the
    ''' others on this default.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreCondemnationLog"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Decimal

    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(value As Decimal)
            M_ID = value
        End Set
    End Property
    Private M_MemberCore As Decimal

    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(value As Decimal)
            M_MemberCore = value
        End Set
    End Property
    ''' <summary>
    ''' This field is String, where the condemnation entity holds BI_CondemnationType as Integer.
    ''' This class performs no conversion, so the caller decides what text goes in.
    ''' </summary>
    Private M_CondemnationType As String

    Public Property CondemnationType() As String
        Get
            Return M_CondemnationType
        End Get
        Set(value As String)
            M_CondemnationType = value
        End Set
    End Property
    Private M_RegDate As String

    Public Property RegDate() As String
        Get
            Return M_RegDate
        End Get
        Set(value As String)
            M_RegDate = value
        End Set
    End Property
    ''' <summary>
    ''' This field stays Short, as in MemberCoreCondemnationEntity, so the same value range applies
    ''' in both.
    ''' </summary>
    Private M_MW_CondemnationValidation As Short

    Public Property MW_CondemnationValidation() As Short
        Get
            Return M_MW_CondemnationValidation
        End Get
        Set(value As Short)
            M_MW_CondemnationValidation = value
        End Set
    End Property
    Private M_BeginInValidDate As String

    Public Property BeginInValidDate() As String
        Get
            Return M_BeginInValidDate
        End Get
        Set(value As String)
            M_BeginInValidDate = value
        End Set
    End Property
    Private M_EndInValidDate As String

    Public Property EndInValidDate() As String
        Get
            Return M_EndInValidDate
        End Get
        Set(value As String)
            M_EndInValidDate = value
        End Set
    End Property
    Private M_Comment As String

    Public Property Comment() As String
        Get
            Return M_Comment
        End Get
        Set(value As String)
            M_Comment = value
        End Set
    End Property
    ''' <summary>
    ''' Modifier and Creator stay Integer, as in the non-log entity, so these values copy across
    ''' without conversion.
    ''' </summary>
    Private M_Modifier As Integer

    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(value As Integer)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As String

    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As Integer

    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(value As Integer)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As String

    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(value As String)
            M_CreatedDate = value
        End Set
    End Property
    ''' <summary>
    ''' From this field on, every field is a String with no counterpart in
    ''' MemberCoreCondemnationEntity, and each stays Nothing until set.
    ''' </summary>
    Private M_CondemnationKhahan As String

    Public Property CondemnationKhahan() As String
        Get
            Return M_CondemnationKhahan
        End Get
        Set(value As String)
            M_CondemnationKhahan = value
        End Set
    End Property
    Private M_CondemnationKhande As String

    Public Property CondemnationKhande() As String
        Get
            Return M_CondemnationKhande
        End Get
        Set(value As String)
            M_CondemnationKhande = value
        End Set
    End Property
    Private M_DocCluster As String

    Public Property DocCluster() As String
        Get
            Return M_DocCluster
        End Get
        Set(value As String)
            M_DocCluster = value
        End Set
    End Property
    ''' <summary>
    ''' DocIsuseDate is text like the other dates here, so its format is whatever the caller
    ''' supplies.
    ''' </summary>
    Private M_DocIsuseDate As String

    Public Property DocIsuseDate() As String
        Get
            Return M_DocIsuseDate
        End Get
        Set(value As String)
            M_DocIsuseDate = value
        End Set
    End Property
    Private M_CondemnationVote As String

    Public Property CondemnationVote() As String
        Get
            Return M_CondemnationVote
        End Get
        Set(value As String)
            M_CondemnationVote = value
        End Set
    End Property
    Private M_CondemnationKhandeDetail As String

    Public Property CondemnationKhandeDetail() As String
        Get
            Return M_CondemnationKhandeDetail
        End Get
        Set(value As String)
            M_CondemnationKhandeDetail = value
        End Set
    End Property
    ''' <summary>
    ''' This is a second String alongside CondemnationKhandeDetail. The two are independent, and
    ''' nothing here keeps them consistent.
    ''' </summary>
    Private M_CondemnationKhandeDetailSecond As String

    Public Property CondemnationKhandeDetailSecond() As String
        Get
            Return M_CondemnationKhandeDetailSecond
        End Get
        Set(value As String)
            M_CondemnationKhandeDetailSecond = value
        End Set
    End Property
    ''' <summary>
    ''' The status is text here, while the validation value above stays a Short. The two are
    ''' separate fields, and neither is derived from the other.
    ''' </summary>
    Private M_CondemnationStatuse As String

    Public Property CondemnationStatuse() As String
        Get
            Return M_CondemnationStatuse
        End Get
        Set(value As String)
            M_CondemnationStatuse = value
        End Set
    End Property
    ''' <summary>
    ''' UserAction is a plain String, and this class enforces no fixed set of allowed values.
    ''' </summary>
    Private M_UserAction As String

    Public Property UserAction() As String
        Get
            Return M_UserAction
        End Get
        Set(value As String)
            M_UserAction = value
        End Set
    End Property

End Class
