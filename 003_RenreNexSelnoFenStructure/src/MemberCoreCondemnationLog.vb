''' <summary>
''' Keeps one ClsColumn per field of a member-linked log record. Each column gets its English name,
''' a second label, visibility, a grid flag, a type tag and a foreign-key flag. The constructor
''' fills every column through its property getter in declaration order, then calls SetSetting, so
''' anything SetSetting assigns overrides the With blocks. Callers read the prepared columns through
''' the properties. Assigning a property swaps in a different ClsColumn object, which does not carry
''' the settings made in New.
''' </summary>
Public Class MemberCoreCondemnationLog
    Inherits BaseDataInfo
    ''' <summary>
    ''' Every backing field is created with New at its declaration, so each getter returns a
    ''' non-Nothing column before the constructor body runs. The With blocks in New then change
    ''' these same objects rather than creating new ones.
    ''' </summary>
    Private M_ID As New ClsColumn
    Private M_MemberCore As New ClsColumn
    Private M_CondemnationType As New ClsColumn
    Private M_RegDate As New ClsColumn
    Private M_MW_CondemnationValidation As New ClsColumn
    Private M_BeginInValidDate As New ClsColumn
    Private M_EndInValidDate As New ClsColumn
    Private M_Comment As New ClsColumn
    Private M_Modifier As New ClsColumn
    Private M_ModifiedDate As New ClsColumn
    Private M_Creator As New ClsColumn
    Private M_CreatedDate As New ClsColumn

    ''' <summary>
    ''' This second group is set up in New the same way as the first. Within it, DocCluster and
    ''' DocIsuseDate are the two columns marked hidden and given no ShowInGrid value.
    ''' </summary>
    Private M_CondemnationKhahan As New ClsColumn
    Private M_CondemnationKhande As New ClsColumn
    Private M_DocCluster As New ClsColumn
    Private M_DocIsuseDate As New ClsColumn
    Private M_CondemnationVote As New ClsColumn
    Private M_CondemnationKhandeDetail As New ClsColumn
    Private M_CondemnationKhandeDetailSecond As New ClsColumn
    Private M_CondemnationStatuse As New ClsColumn
    Private M_UserAction As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            ' Assigning a new object here drops the ID settings made in New, including the final
            ' Visible and ShowInGrid values from SetSetting. The new column carries only what the
            ' caller put on it. Every setter in this class behaves the same way.
            M_ID = value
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
    Public Property CondemnationType() As ClsColumn
        Get
            Return M_CondemnationType
        End Get
        Set(ByVal value As ClsColumn)
            M_CondemnationType = value
        End Set
    End Property
    Public Property RegDate() As ClsColumn
        Get
            Return M_RegDate
        End Get
        Set(ByVal value As ClsColumn)
            M_RegDate = value
        End Set
    End Property
    Public Property MW_CondemnationValidation() As ClsColumn
        Get
            Return M_MW_CondemnationValidation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_CondemnationValidation = value
        End Set
    End Property
    Public Property BeginInValidDate() As ClsColumn
        Get
            Return M_BeginInValidDate
        End Get
        Set(ByVal value As ClsColumn)
            M_BeginInValidDate = value
        End Set
    End Property
    Public Property EndInValidDate() As ClsColumn
        Get
            Return M_EndInValidDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EndInValidDate = value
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
    Public Property CondemnationKhahan() As ClsColumn
        Get
            Return M_CondemnationKhahan
        End Get
        Set(ByVal value As ClsColumn)
            M_CondemnationKhahan = value
        End Set
    End Property
    Public Property CondemnationKhande() As ClsColumn
        Get
            Return M_CondemnationKhande
        End Get
        Set(ByVal value As ClsColumn)
            M_CondemnationKhande = value
        End Set
    End Property
    Public Property DocCluster() As ClsColumn
        Get
            Return M_DocCluster
        End Get
        Set(ByVal value As ClsColumn)
            M_DocCluster = value
        End Set
    End Property
    Public Property DocIsuseDate() As ClsColumn
        Get
            Return M_DocIsuseDate
        End Get
        Set(ByVal value As ClsColumn)
            M_DocIsuseDate = value
        End Set
    End Property
    Public Property CondemnationVote() As ClsColumn
        Get
            Return M_CondemnationVote
        End Get
        Set(ByVal value As ClsColumn)
            M_CondemnationVote = value
        End Set
    End Property
    Public Property CondemnationKhandeDetail() As ClsColumn
        Get
            Return M_CondemnationKhandeDetail
        End Get
        Set(ByVal value As ClsColumn)
            M_CondemnationKhandeDetail = value
        End Set
    End Property
    Public Property CondemnationKhandeDetailSecond() As ClsColumn
        Get
            Return M_CondemnationKhandeDetailSecond
        End Get
        Set(ByVal value As ClsColumn)
            M_CondemnationKhandeDetailSecond = value
        End Set
    End Property
    Public Property CondemnationStatuse() As ClsColumn
        Get
            Return M_CondemnationStatuse
        End Get
        Set(ByVal value As ClsColumn)
            M_CondemnationStatuse = value
        End Set
    End Property
    Public Property UserAction() As ClsColumn
        Get
            Return M_UserAction
        End Get
        Set(ByVal value As ClsColumn)
            M_UserAction = value
        End Set
    End Property
    ''' <summary>
    ''' Columns are set up through their getters, and no setter is called. The order matters only
    ''' for ID, whose values SetSetting rewrites at the end.
    ''' </summary>
    Public Sub New()
        ' ID starts hidden and gets no ShowInGrid value here. SetSetting later sets Visible to
        ' True and ShowInGrid to False, so the final state is visible but kept out of the grid.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' MemberCore, Modifier and Creator are the only columns in this class flagged as foreign
        ' keys, and all three are tagged numeric.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CondemnationType
            .ColEngName = "CondemnationType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With RegDate
            .ColEngName = "RegDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' This column is tagged numeric without being a foreign key. Apart from ID, it is the only
        ' such column in the class.
        With MW_CondemnationValidation
            .ColEngName = "MW_CondemnationValidation"
            .ColFrsName = "ممنوعیت کاری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Both ends of this range are tagged string rather than a date type. The same holds for
        ' RegDate, ModifiedDate, CreatedDate and DocIsuseDate, so every date-named column here
        ' uses the string tag.
        With BeginInValidDate
            .ColEngName = "BeginInValidDate"
            .ColFrsName = "ازتاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With EndInValidDate
            .ColEngName = "EndInValidDate"
            .ColFrsName = "تا تاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Comment
            .ColEngName = "Comment"
            .ColFrsName = "توضیحات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ لاگ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "ثبت کننده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            ' This label text is identical to RegDate's, so the two columns differ only by
            ' ColEngName.
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With CondemnationKhahan
            .ColEngName = "CondemnationKhahan"
            .ColFrsName = "خواهان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With CondemnationKhande
            .ColEngName = "CondemnationKhande"
            .ColFrsName = "خوانده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' DocCluster and DocIsuseDate reuse the English name as their second label and set no
        ' ShowInGrid. That flag is left at whatever the ClsColumn object already holds.
        With DocCluster
            .ColEngName = "DocCluster"
            .ColFrsName = "DocCluster"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With DocIsuseDate
            .ColEngName = "DocIsuseDate"
            .ColFrsName = "DocIsuseDate"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With CondemnationVote
            .ColEngName = "CondemnationVote"
            .ColFrsName = "شرح رای"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With CondemnationKhandeDetail
            .ColEngName = "CondemnationKhandeDetail"
            .ColFrsName = "سمت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With CondemnationKhandeDetailSecond
            .ColEngName = "CondemnationKhandeDetailSecond"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With CondemnationStatuse
            .ColEngName = "CondemnationStatuse"
            .ColFrsName = "وضعیت رای"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With UserAction
            .ColEngName = "UserAction"
            .ColFrsName = "عملیات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' This call must stay after the With blocks. Called earlier, the ID block would reset
        ' Visible to False and undo SetSetting.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Holds the overrides applied last in New; in this class only ID is changed.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
