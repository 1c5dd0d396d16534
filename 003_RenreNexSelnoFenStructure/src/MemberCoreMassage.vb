''' <summary>
''' Describes the columns of a message record as ClsColumn objects, each with an English name, a
''' display label, visibility and grid flags, a type tag and a foreign-key flag. The constructor
''' sets that metadata column by column, often deriving ShowInGrid from the Visible value it has
''' just assigned, and ends with SetSetting, which overrides ID's flags. Seven columns are marked as
''' foreign keys. The numeric sender and receiver keys stay hidden, while string full-name columns
''' with the same labels are shown. The English names match the properties of
''' MemberCoreMassageEntity, where "numeric" maps to Decimal, Int32 or Int16.
''' </summary>
Public Class MemberCoreMassage
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each column starts as its own New ClsColumn before the constructor runs, so every With block
    ''' below has an instance to configure.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_ParentID As ClsColumn = New ClsColumn
    Private M_MassageCode As ClsColumn = New ClsColumn
    Private M_MW_MassageType As ClsColumn = New ClsColumn
    Private M_BI_MassageGroup As ClsColumn = New ClsColumn
    Private M_MassageDate As ClsColumn = New ClsColumn
    Private M_MassageTime As ClsColumn = New ClsColumn
    Private M_MassageComment As ClsColumn = New ClsColumn
    ''' <summary>
    ''' PersonelAgentSender and PersonelAgentReciever are the numeric key columns. SenderFullName
    ''' and RecieverFullName share their labels but hold text, and only that text pair is shown.
    ''' </summary>
    Private M_PersonelAgentSender As ClsColumn = New ClsColumn
    Private M_PersonelAgentReciever As ClsColumn = New ClsColumn
    Private M_SenderFullName As ClsColumn = New ClsColumn
    Private M_RecieverFullName As ClsColumn = New ClsColumn
    Private M_Modifier As ClsColumn = New ClsColumn
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    Private M_Creator As ClsColumn = New ClsColumn
    Private M_CreatedDate As ClsColumn = New ClsColumn
    Private M_FileUrl As ClsColumn = New ClsColumn
    Private M_SubjectMassage As ClsColumn = New ClsColumn
    Private M_ResponseDateTime As ClsColumn = New ClsColumn
    Private M_MW_MassageFlowType As ClsColumn = New ClsColumn
    Private M_DoneComment As ClsColumn = New ClsColumn
    Private M_SysComment As ClsColumn = New ClsColumn
    Private M_MemberCoreForm As ClsColumn = New ClsColumn
    Private M_MemberCore As ClsColumn = New ClsColumn

    ''' <summary>
    ''' Getters return the stored instance itself, so setting a flag through ID or any other
    ''' property changes this object's metadata directly. Replacing the instance through the setter
    ''' discards the constructor's settings for that column.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property ParentID() As ClsColumn
        Get
            Return M_ParentID
        End Get
        Set(ByVal value As ClsColumn)
            M_ParentID = value
        End Set
    End Property
    Public Property MassageCode() As ClsColumn
        Get
            Return M_MassageCode
        End Get
        Set(ByVal value As ClsColumn)
            M_MassageCode = value
        End Set
    End Property
    Public Property MW_MassageType() As ClsColumn
        Get
            Return M_MW_MassageType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MassageType = value
        End Set
    End Property
    Public Property BI_MassageGroup() As ClsColumn
        Get
            Return M_BI_MassageGroup
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_MassageGroup = value
        End Set
    End Property
    Public Property MassageDate() As ClsColumn
        Get
            Return M_MassageDate
        End Get
        Set(ByVal value As ClsColumn)
            M_MassageDate = value
        End Set
    End Property
    Public Property MassageTime() As ClsColumn
        Get
            Return M_MassageTime
        End Get
        Set(ByVal value As ClsColumn)
            M_MassageTime = value
        End Set
    End Property
    Public Property MassageComment() As ClsColumn
        Get
            Return M_MassageComment
        End Get
        Set(ByVal value As ClsColumn)
            M_MassageComment = value
        End Set
    End Property
    Public Property PersonelAgentSender() As ClsColumn
        Get
            Return M_PersonelAgentSender
        End Get
        Set(ByVal value As ClsColumn)
            M_PersonelAgentSender = value
        End Set
    End Property
    Public Property PersonelAgentReciever() As ClsColumn
        Get
            Return M_PersonelAgentReciever
        End Get
        Set(ByVal value As ClsColumn)
            M_PersonelAgentReciever = value
        End Set
    End Property
    Public Property SenderFullName() As ClsColumn
        Get
            Return M_SenderFullName
        End Get
        Set(ByVal value As ClsColumn)
            M_SenderFullName = value
        End Set
    End Property
    Public Property RecieverFullName() As ClsColumn
        Get
            Return M_RecieverFullName
        End Get
        Set(ByVal value As ClsColumn)
            M_RecieverFullName = value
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
    Public Property FileUrl() As ClsColumn
        Get
            Return M_FileUrl
        End Get
        Set(ByVal value As ClsColumn)
            M_FileUrl = value
        End Set
    End Property
    Public Property SubjectMassage() As ClsColumn
        Get
            Return M_SubjectMassage
        End Get
        Set(ByVal value As ClsColumn)
            M_SubjectMassage = value
        End Set
    End Property
    Public Property ResponseDateTime() As ClsColumn
        Get
            Return M_ResponseDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_ResponseDateTime = value
        End Set
    End Property
    Public Property MW_MassageFlowType() As ClsColumn
        Get
            Return M_MW_MassageFlowType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MassageFlowType = value
        End Set
    End Property
    Public Property DoneComment() As ClsColumn
        Get
            Return M_DoneComment
        End Get
        Set(ByVal value As ClsColumn)
            M_DoneComment = value
        End Set
    End Property
    Public Property SysComment() As ClsColumn
        Get
            Return M_SysComment
        End Get
        Set(ByVal value As ClsColumn)
            M_SysComment = value
        End Set
    End Property
    Public Property MemberCoreForm() As ClsColumn
        Get
            Return M_MemberCoreForm
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreForm = value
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

    ''' <summary>
    ''' Fourteen columns get a Persian ColFrsName. The other ten reuse ColEngName as their label,
    ''' and none of those ten sets ShowInGrid in its own block.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' SetSetting later sets ID.Visible back to True, so after construction ID is visible
            ' but not in the grid.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' ParentID is tagged "numeric" and held as Decimal in the entity, the same type as ID, but
        ' it is not flagged as a foreign key.
        With ParentID
            .ColEngName = "ParentID"
            .ColFrsName = "ParentID"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MassageCode
            .ColEngName = "MassageCode"
            .ColFrsName = "کدرهگیری"
            .Visible = True
            ' This block sets ShowInGrid to a literal True, while the blocks after it copy Visible
            ' instead. The result is the same as long as Visible is True.
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MW_MassageType
            .ColEngName = "MW_MassageType"
            .ColFrsName = "MW_MassageType"
            ' MW_MassageType is a hidden foreign key whose ShowInGrid is never set in this block.
            ' The hidden sender and receiver keys below do explicitly copy False into theirs.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With BI_MassageGroup
            .ColEngName = "BI_MassageGroup"
            .ColFrsName = "علت نامه"
            .Visible = True
            ' ShowInGrid copies Visible as it stands at this line, so the two are equal
            ' afterwards. A later change to Visible in the block would not carry over unless this
            ' line moved after it.
            .ShowInGrid = .Visible
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MassageDate
            .ColEngName = "MassageDate"
            .ColFrsName = "تاریخ ارسال"
            .Visible = True
            .ShowInGrid = .Visible
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MassageTime
            .ColEngName = "MassageTime"
            .ColFrsName = "زمان نامه"
            .Visible = True
            .ShowInGrid = .Visible
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MassageComment
            .ColEngName = "MassageComment"
            .ColFrsName = "توضیحات"
            .Visible = True
            .ShowInGrid = .Visible
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PersonelAgentSender
            .ColEngName = "PersonelAgentSender"
            .ColFrsName = "فرستنده"
            ' False is copied into ShowInGrid on the next line, so the numeric sender key is
            ' neither visible nor in the grid. PersonelAgentReciever gets the same pair of False
            ' values.
            .Visible = False
            .ShowInGrid = .Visible
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With PersonelAgentReciever
            .ColEngName = "PersonelAgentReciever"
            .ColFrsName = "گیرنده"
            .Visible = False
            .ShowInGrid = .Visible
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' This column carries the same ColFrsName as PersonelAgentSender. Because that key column
        ' is hidden, this string column is the only one of the pair that appears, and the same
        ' holds for RecieverFullName against PersonelAgentReciever.
        With SenderFullName
            .ColEngName = "SenderFullName"
            .ColFrsName = "فرستنده"
            .Visible = True
            .ShowInGrid = .Visible
            .DefineType = "string"
            .IsForignKey = False
        End With
        With RecieverFullName
            .ColEngName = "RecieverFullName"
            .ColFrsName = "گیرنده"
            .Visible = True
            .ShowInGrid = .Visible
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The four audit columns reuse their English names as labels, are marked visible and leave
        ' ShowInGrid unset. The entity keeps Modifier and Creator as Int32 and the two dates as
        ' String.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' FileUrl is a plain "string" column, visible but with ShowInGrid left unset. No format or
        ' existence check on the path happens here.
        With FileUrl
            .ColEngName = "FileUrl"
            .ColFrsName = "FileUrl"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' SubjectMassage, ResponseDateTime and DoneComment all copy Visible True into ShowInGrid,
        ' so each appears in the grid under its own label.
        With SubjectMassage
            .ColEngName = "SubjectMassage"
            .ColFrsName = "موضوع نامه"
            .Visible = True
            .ShowInGrid = .Visible
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The sending moment is split over two string columns, MassageDate and MassageTime, while
        ' ResponseDateTime is a single string column holding both parts.
        With ResponseDateTime
            .ColEngName = "ResponseDateTime"
            .ColFrsName = "تاریخ و ساعت مشاهده"
            .Visible = True
            .ShowInGrid = .Visible
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MW_MassageFlowType is a visible foreign key that is also in the grid. The entity holds
        ' it as Int16, the same narrow type as MW_MassageType.
        With MW_MassageFlowType
            .ColEngName = "MW_MassageFlowType"
            .ColFrsName = "وضعیت"
            .Visible = True
            .ShowInGrid = .Visible
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With DoneComment
            .ColEngName = "DoneComment"
            .ColFrsName = "توضیح اقدام"
            .Visible = True
            .ShowInGrid = .Visible
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' SysComment is visible, but like the audit columns it leaves ShowInGrid unset and reuses
        ' its English name as its label.
        With SysComment
            .ColEngName = "SysComment"
            .ColFrsName = "SysComment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MemberCoreForm and MemberCore are both foreign keys held as Decimal in the entity, but
        ' only MemberCore is made visible and put in the grid.
        With MemberCoreForm
            .ColEngName = "MemberCoreForm"
            .ColFrsName = "MemberCoreForm"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = .Visible
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' This call must run after all the blocks above. Otherwise ID's block would reset Visible
        ' to False after SetSetting had set it.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Applies the final override for ID. Every other column keeps what its block set.
    ''' </summary>
    Private Sub SetSetting()
        ' The result is that ID ends with ShowInGrid False and Visible True, as it does in the
        ' other metadata classes here.
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
    
End Class
