''' <summary>
''' Describes a work-log row as a set of column descriptors rather than values. Each field holds a
''' ClsColumn object. The constructor stamps each column with an English name, a second display
''' name, a visibility flag, a "numeric" or "string" type tag and a foreign-key flag. It then calls
''' SetSetting, which overrides part of what the blocks wrote. The properties hand out the live
''' ClsColumn objects, so a caller that changes a returned column changes this instance's metadata
''' directly.
''' </summary>
Public Class MemberCoreWorkLog
    Inherits BaseDataInfo

    ''' <summary>
    ''' Every field starts as its own new ClsColumn, so each getter returns a usable object until a
    ''' setter assigns Nothing or another instance.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_Description As ClsColumn = New ClsColumn
    Private M_MemberCore As ClsColumn = New ClsColumn
    Private M_BI_Country As ClsColumn = New ClsColumn
    Private M_BI_Province As ClsColumn = New ClsColumn
    Private M_BI_City As ClsColumn = New ClsColumn
    Private M_FullNameOfMaster As ClsColumn = New ClsColumn
    Private M_MainAddress As ClsColumn = New ClsColumn
    Private M_MainTell As ClsColumn = New ClsColumn
    Private M_Comment As ClsColumn = New ClsColumn
    Private M_StartDate As ClsColumn = New ClsColumn
    Private M_EndDate As ClsColumn = New ClsColumn
    Private M_Modifier As ClsColumn = New ClsColumn
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    Private M_Creator As ClsColumn = New ClsColumn
    Private M_CreatedDate As ClsColumn = New ClsColumn

    ''' <summary>
    ''' Setting any of these properties swaps the whole descriptor. The names and flags written by
    ''' the constructor stay on the old object and are not carried over, so a replacement column
    ''' must be configured again by the caller.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property
    Public Property BI_Country() As ClsColumn
        Get
            Return M_BI_Country
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_Country = value
        End Set
    End Property
    Public Property BI_Province() As ClsColumn
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_Province = value
        End Set
    End Property
    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_City = value
        End Set
    End Property
    Public Property FullNameOfMaster() As ClsColumn
        Get
            Return M_FullNameOfMaster
        End Get
        Set(ByVal value As ClsColumn)
            M_FullNameOfMaster = value
        End Set
    End Property
    Public Property MainAddress() As ClsColumn
        Get
            Return M_MainAddress
        End Get
        Set(ByVal value As ClsColumn)
            M_MainAddress = value
        End Set
    End Property
    Public Property MainTell() As ClsColumn
        Get
            Return M_MainTell
        End Get
        Set(ByVal value As ClsColumn)
            M_MainTell = value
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
    Public Property StartDate() As ClsColumn
        Get
            Return M_StartDate
        End Get
        Set(ByVal value As ClsColumn)
            M_StartDate = value
        End Set
    End Property
    Public Property EndDate() As ClsColumn
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EndDate = value
        End Set
    End Property
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' In every block ColEngName repeats the property name. ColFrsName matches it too, except on
    ''' Description, the one column given a distinct display label. ShowInGrid is written here only
    ''' for Description and in SetSetting only for ID, so the other columns keep whatever value a
    ''' new ClsColumn starts with.
    ''' </summary>
    Sub New()

        ' Visible = False here is not the final value: SetSetting, called at the end of the
        ' constructor, sets ID back to visible and keeps it out of the grid.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' MemberCore and the three BI_ columns after it are the four columns flagged as foreign
        ' keys. All four are numeric and hidden.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.BI_Country
            .ColEngName = "BI_Country"
            .ColFrsName = "BI_Country"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.BI_Province
            .ColEngName = "BI_Province"
            .ColFrsName = "BI_Province"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "BI_City"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.FullNameOfMaster
            .ColEngName = "FullNameOfMaster"
            .ColFrsName = "FullNameOfMaster"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.MainAddress
            .ColEngName = "MainAddress"
            .ColFrsName = "MainAddress"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.MainTell
            .ColEngName = "MainTell"
            .ColFrsName = "MainTell"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.Comment
            .ColEngName = "Comment"
            .ColFrsName = "Comment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' StartDate, EndDate, ModifiedDate and CreatedDate are all tagged "string", so nothing in
        ' this metadata marks them as dates.
        With Me.StartDate
            .ColEngName = "StartDate"
            .ColFrsName = "StartDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.EndDate
            .ColEngName = "EndDate"
            .ColFrsName = "EndDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Modifier and Creator are tagged numeric but, unlike MemberCore and the BI_ columns, are
        ' not flagged as foreign keys.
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

        ' This call must stay after the With blocks. It rewrites ID's Visible flag, and if it ran
        ' earlier the ID block would reset Visible to False.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Anything placed here overrides the constructor's block for the same column; currently only
    ''' ID is adjusted.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
