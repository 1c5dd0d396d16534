''' <summary>
''' Holds one row for a list of ProjectNID exceptions: the key, the ProjectNID value, and who
''' created or changed the row and when. The table name defaults to the field below and can be
''' changed through TbName.
''' </summary>
Public Class MemberCoreActivityRequestProjectNIDExceptionEntity

    'Table Name
    Protected M_TbName As String = "dbo.MemberCoreActivityRequestProjectNIDException"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = Value
        End Set
    End Property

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
    ''' ProjectNID is a Decimal, the same type as in MemberCoreActivityRequestEntity, so the two
    ''' compare without conversion.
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

    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return Me.M_Modifier
        End Get
        Set(ByVal value As Integer)
            Me.M_Modifier = value
        End Set
    End Property

    ''' <summary>
    ''' The dates are unchecked strings and the users are Integer, so a new entity starts with 0 and
    ''' Nothing.
    ''' </summary>
    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return Me.M_ModifiedDate
        End Get
        Set(ByVal value As String)
            Me.M_ModifiedDate = value
        End Set
    End Property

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

End Class
