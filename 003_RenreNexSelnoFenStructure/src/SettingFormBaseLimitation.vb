''' <summary>
''' Builds column metadata for twelve ClsColumn objects whose names match, one for one, the
''' properties of SettingFormBaseLimitationEntity. Field initializers create the objects, and the
''' constructor assigns each one its English name, caption, visibility, type tag, foreign-key flag
''' and, for most, a grid flag. SetSetting runs last and settles the ID flags. BaseFormTemplate,
''' MW_MemberTask, MW_MemberDegree and BI_City are the four columns flagged as foreign keys; every
''' other column is tagged numeric or string only.
''' </summary>
Public Class SettingFormBaseLimitation
    Inherits BaseDataInfo
    
    
    ''' <summary>
    ''' Created at declaration so New can configure it in place. Assigning a different ClsColumn
    ''' through the setter later replaces the configured object along with every setting made in
    ''' New.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    
    Public Property ID() As ClsColumn
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ID = value
        End Set
    End Property
    
    
    Private M_BaseFormTemplate As ClsColumn = New ClsColumn
    
    Public Property BaseFormTemplate() As ClsColumn
        Get
            Return Me.M_BaseFormTemplate
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_BaseFormTemplate = value
        End Set
    End Property
    
    
    Private M_LimitionCount As ClsColumn = New ClsColumn
    
    Public Property LimitionCount() As ClsColumn
        Get
            Return Me.M_LimitionCount
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_LimitionCount = value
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
    
    
    Private M_MW_MemberDegree As ClsColumn = New ClsColumn
    
    Public Property MW_MemberDegree() As ClsColumn
        Get
            Return Me.M_MW_MemberDegree
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_MemberDegree = value
        End Set
    End Property
    
    
    Private M_BI_City As ClsColumn = New ClsColumn
    
    Public Property BI_City() As ClsColumn
        Get
            Return Me.M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_BI_City = value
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
    
    
    Private M_LimitionCountDuration As ClsColumn = New ClsColumn
    
    Public Property LimitionCountDuration() As ClsColumn
        Get
            Return Me.M_LimitionCountDuration
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_LimitionCountDuration = value
        End Set
    End Property
    
    
    Private M_DurationInDay As ClsColumn = New ClsColumn
    
    Public Property DurationInDay() As ClsColumn
        Get
            Return Me.M_DurationInDay
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_DurationInDay = value
        End Set
    End Property
    
    
    Public Sub New()
        MyBase.New()
        
        With ID
            .ColEngName = "ID"
            .ColFrsName = "شناسه"
            .Visible = false
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With BaseFormTemplate
            .ColEngName = "BaseFormTemplate"
            .ColFrsName = "شناسه قالب فرم"
            ' BaseFormTemplate is a hidden foreign key with no grid flag assigned anywhere here,
            ' so its grid setting is the ClsColumn default.
            .Visible = false
            .DefineType = "numeric"
            .IsForignKey = true
        End With
        
        With LimitionCount
            .ColEngName = "LimitionCount"
            .ColFrsName = "تعداد"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            ' The captions of MW_MemberTask, MW_MemberDegree and BI_City begin with a space
            ' character, which stays part of the stored caption text. Code that matches captions
            ' must include that space.
            .ColFrsName = " صلاحیت"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "numeric"
            .IsForignKey = true
        End With
        
        With MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = " پایه"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "numeric"
            .IsForignKey = true
        End With
        
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = " شهر"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "numeric"
            .IsForignKey = true
        End With
        
        With Modifier
            .ColEngName = "Modifier"
            ' Modifier, ModifiedDate, Creator and CreatedDate use their English names as captions.
            ' Like BaseFormTemplate, they never set ShowInGrid.
            .ColFrsName = "Modifier"
            .Visible = true
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = true
            ' ModifiedDate and CreatedDate are tagged string, which matches the String type of the
            ' same-named properties in SettingFormBaseLimitationEntity.
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = true
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = true
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With LimitionCountDuration
            .ColEngName = "LimitionCountDuration"
            .ColFrsName = "محدودیت دربازه زمانی"
            .Visible = true
            .ShowInGrid = true
            ' LimitionCount, LimitionCountDuration and DurationInDay are plain numeric columns
            ' rather than foreign keys. Their entity counterparts are Short, so a value above
            ' 32767 entered for any of them cannot be held there.
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With DurationInDay
            .ColEngName = "DurationInDay"
            .ColFrsName = "مدت زمان مقیاس به روز"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        SetSetting
    End Sub
    
    ''' <summary>
    ''' Called last in New. ID's ShowInGrid, never set before, becomes False, and Visible flips from
    ''' the False assigned in the ID With block to True. A new instance therefore ends with ID
    ''' visible but not listed in the grid.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = false
        ID.Visible = true
    End Sub
End Class
