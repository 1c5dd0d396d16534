''' <summary>
''' Declares metadata for ten columns whose names match the properties of
''' SettingPublicTaskIssueEntity, each held in a ClsColumn created by its field initializer. The
''' constructor sets every column's English name, caption, visibility, type tag and foreign-key
''' flag, plus the grid flag for seven of them. It then calls SetSetting, whose ID assignments
''' override the earlier ones. MW_MemberTask, MW_MemberCourse, MW_Validation, MW_PriorityInTaskIssue
''' and ProjectNID are the columns flagged as foreign keys.
''' </summary>
Public Class SettingPublicTaskIssue
    Inherits BaseDataInfo
    
    
    Private M_ID As ClsColumn = New ClsColumn
    
    Public Property ID() As ClsColumn
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As ClsColumn)
            ' The setter swaps in the caller's object, which carries none of the names or flags
            ' assigned in New.
            Me.M_ID = value
        End Set
    End Property
    
    
    Private M_MW_MemberTask As ClsColumn = New ClsColumn
    
    Public Property MW_MemberTask() As ClsColumn
        Get
            Return Me.M_MW_MemberTask
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_MemberTask = value
        End Set
    End Property
    
    
    Private M_MW_MemberCourse As ClsColumn = New ClsColumn
    
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return Me.M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_MemberCourse = value
        End Set
    End Property
    
    
    Private M_Creator As ClsColumn = New ClsColumn
    
    Public Property Creator() As ClsColumn
        Get
            Return Me.M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Creator = value
        End Set
    End Property
    
    
    Private M_CreatedDate As ClsColumn = New ClsColumn
    
    Public Property CreatedDate() As ClsColumn
        Get
            Return Me.M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_CreatedDate = value
        End Set
    End Property
    
    
    Private M_Modifier As ClsColumn = New ClsColumn
    
    Public Property Modifier() As ClsColumn
        Get
            Return Me.M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Modifier = value
        End Set
    End Property
    
    
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    
    Public Property ModifiedDate() As ClsColumn
        Get
            Return Me.M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ModifiedDate = value
        End Set
    End Property
    
    
    Private M_MW_Validation As ClsColumn = New ClsColumn
    
    Public Property MW_Validation() As ClsColumn
        Get
            Return Me.M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_Validation = value
        End Set
    End Property
    
    
    Private M_MW_PriorityInTaskIssue As ClsColumn = New ClsColumn
    
    Public Property MW_PriorityInTaskIssue() As ClsColumn
        Get
            Return Me.M_MW_PriorityInTaskIssue
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_PriorityInTaskIssue = value
        End Set
    End Property
    
    
    Private M_ProjectNID As ClsColumn = New ClsColumn
    
    Public Property ProjectNID() As ClsColumn
        Get
            Return Me.M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ProjectNID = value
        End Set
    End Property
    
    
    Public Sub New()
        MyBase.New()
        
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = false
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "numeric"
            .IsForignKey = true
        End With
        
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "numeric"
            .IsForignKey = true
        End With
        
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            ' Creator and Modifier are visible but never get a grid flag, and their captions
            ' repeat their English names. CreatedDate and ModifiedDate, by contrast, have separate
            ' captions and are listed in the grid.
            .Visible = true
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = true
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "numeric"
            ' MW_Validation and MW_PriorityInTaskIssue are foreign keys whose entity counterparts
            ' are Short, so their values must fit -32768 to 32767.
            .IsForignKey = true
        End With
        
        With MW_PriorityInTaskIssue
            .ColEngName = "MW_PriorityInTaskIssue"
            .ColFrsName = "الویت"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "numeric"
            .IsForignKey = true
        End With
        
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "numeric"
            ' ProjectNID is a foreign key held as Decimal in the entity, unlike the Short foreign
            ' keys configured above it.
            .IsForignKey = true
        End With
        
        SetSetting
    End Sub
    
    ''' <summary>
    ''' Called last in New. ID's ShowInGrid goes from unset to False, and its Visible goes from the
    ''' False set at the top of New to True, so every new instance shows ID on screen but not in the
    ''' grid.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = false
        ID.Visible = true
    End Sub
End Class
