''' <summary>
''' Holds one message comment as plain values, with TbName defaulting to
''' "dbo.MemberCoreMassageComment" and the other property names matching the ColEngName values set
''' in MemberCoreMassageComment.
''' </summary>
Public Class MemberCoreMassageCommentEntity

    Private M_TbName As String = "dbo.MemberCoreMassageComment"
    Private M_ID As Decimal
    ''' <summary>
    ''' This is a Decimal like MemberCoreMassageEntity.ID, so a message's ID can be stored here
    ''' without conversion. Nothing in this class checks that such a message exists.
    ''' </summary>
    Private M_MemberCoreMassage As Decimal
    Private M_Comment As String
    Private M_FileUrl As String
    ''' <summary>
    ''' Date and time are kept together in one String with no format check, and the field stays
    ''' Nothing until assigned.
    ''' </summary>
    Private M_CommentDateTime As String

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Public Property MemberCoreMassage() As Decimal
        Get
            Return M_MemberCoreMassage
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreMassage = value
        End Set
    End Property
    Public Property Comment() As String
        Get
            Return M_Comment
        End Get
        Set(ByVal value As String)
            M_Comment = value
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
    Public Property CommentDateTime() As String
        Get
            Return M_CommentDateTime
        End Get
        Set(ByVal value As String)
            M_CommentDateTime = value
        End Set
    End Property

End Class
