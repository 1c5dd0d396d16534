''' <summary>
''' Holds one row of dbo.OwnerComplainantMemberCore, linking a complaint to two cost figures and a
''' user comment. The link is the Decimal OwnerComplainant property, which matches the type of
''' OwnerComplainantEntity.ID. Properties are plain storage with no checks, and the numeric ones
''' read zero until set.
''' </summary>
Public Class OwnerComplainantMemberCoreEntity
    Private M_TbName As String = "dbo.OwnerComplainantMemberCore"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property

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
    ''' Holds the ID of an OwnerComplainantEntity row. Zero means it was never assigned.
    ''' </summary>
    Private M_OwnerComplainant As Decimal
    Public Property OwnerComplainant() As Decimal
        Get
            Return M_OwnerComplainant
        End Get
        Set(ByVal Value As Decimal)
            M_OwnerComplainant = Value
        End Set
    End Property
    ''' <summary>
    ''' PreCost and FinlCost are Integer, so they hold only whole numbers within the Int32 range and
    ''' read zero until set.
    ''' </summary>
    Private M_PreCost As Integer
    Public Property PreCost() As Integer
        Get
            Return M_PreCost
        End Get
        Set(ByVal Value As Integer)
            M_PreCost = Value
        End Set
    End Property
    Private M_FinlCost As Integer
    Public Property FinlCost() As Integer
        Get
            Return M_FinlCost
        End Get
        Set(ByVal Value As Integer)
            M_FinlCost = Value
        End Set
    End Property

    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Integer)
            M_Modifier = Value
        End Set
    End Property
    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property
    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Integer)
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
    ''' Free text with no length limit enforced here. It is Nothing until assigned.
    ''' </summary>
    Private M_UserComment As String
    Public Property UserComment() As String
        Get
            Return M_UserComment
        End Get
        Set(ByVal Value As String)
            M_UserComment = Value
        End Set
    End Property

End Class
