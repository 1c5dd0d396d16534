''' <summary>
''' Describes a comment attached to a message as ClsColumn metadata: the row's ID, a hidden foreign
''' key to the message, and three displayed text columns. The constructor configures each column in
''' turn, then calls SetSetting, which overrides ID's flags.
''' </summary>
Public Class MemberCoreMassageComment
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each column starts as its own New ClsColumn, so the constructor's With blocks always have an
    ''' instance to set.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_MemberCoreMassage As ClsColumn = New ClsColumn
    Private M_Comment As ClsColumn = New ClsColumn
    Private M_FileUrl As ClsColumn = New ClsColumn
    Private M_CommentDateTime As ClsColumn = New ClsColumn

    ''' <summary>
    ''' Getters return the stored instance, so changes made through them alter this object's
    ''' metadata directly.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property MemberCoreMassage() As ClsColumn
        Get
            Return M_MemberCoreMassage
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreMassage = value
        End Set
    End Property
    Public Property Comment() As ClsColumn
        Get
            Return M_Comment
        End Get
        Set(ByVal value As ClsColumn)
            M_Comment = value
        End Set
    End Property
    Public Property FileUrl() As ClsColumn
        Get
            Return M_FileUrl
        End Get
        Set(ByVal value As ClsColumn)
            M_FileUrl = value
        End Set
    End Property
    Public Property CommentDateTime() As ClsColumn
        Get
            Return M_CommentDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_CommentDateTime = value
        End Set
    End Property

    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This False is replaced by SetSetting, which runs last.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' MemberCoreMassage is the only foreign key here. It is numeric, stored as Decimal like
        ' MemberCoreMassageEntity.ID, and kept both hidden and out of the grid.
        With MemberCoreMassage
            .ColEngName = "MemberCoreMassage"
            .ColFrsName = "MemberCoreMassage"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Comment, FileUrl and CommentDateTime each set Visible and ShowInGrid to literal True, so
        ' all three appear in the grid under their Persian labels.
        With Comment
            .ColEngName = "Comment"
            .ColFrsName = "توضیح"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With FileUrl
            .ColEngName = "FileUrl"
            .ColFrsName = "فایل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With CommentDateTime
            .ColEngName = "CommentDateTime"
            .ColFrsName = "تاریخ و ساعت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' This call must come after the ID block, or ID's Visible = False would stand.
        SetSetting()
    End Sub

    Private Sub SetSetting()
        ' After this, ID has ShowInGrid False and Visible True.
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
    
End Class
