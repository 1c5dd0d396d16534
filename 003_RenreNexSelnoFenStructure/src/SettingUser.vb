''' <summary>
''' Describes nine columns that match the properties of SettingUserEntity. Each is a ClsColumn
''' created at declaration and configured in New with its English name, caption, visibility, type
''' tag and foreign-key flag. Only Description and Comment get a grid flag in New. SetSetting then
''' sets ID's grid flag to False and its visibility to True, overriding the earlier False. UserAgent
''' and MW_SettingUserType are the two foreign-key columns.
''' </summary>
Public Class SettingUser
    Inherits BaseDataInfo
    
    
    Private M_ID As ClsColumn = New ClsColumn
    
    Public Property ID() As ClsColumn
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As ClsColumn)
            ' Assigning another ClsColumn here bypasses the constructor's configuration; the new
            ' object keeps only the settings it already carried.
            Me.M_ID = value
        End Set
    End Property
    
    
    Private M_UserAgent As ClsColumn = New ClsColumn
    
    Public Property UserAgent() As ClsColumn
        Get
            Return Me.M_UserAgent
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_UserAgent = value
        End Set
    End Property
    
    
    Private M_MW_SettingUserType As ClsColumn = New ClsColumn
    
    Public Property MW_SettingUserType() As ClsColumn
        Get
            Return Me.M_MW_SettingUserType
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_SettingUserType = value
        End Set
    End Property
    
    
    Private M_Description As ClsColumn = New ClsColumn
    
    Public Property Description() As ClsColumn
        Get
            Return Me.M_Description
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Description = value
        End Set
    End Property
    
    
    Private M_Comment As ClsColumn = New ClsColumn
    
    Public Property Comment() As ClsColumn
        Get
            Return Me.M_Comment
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Comment = value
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
    
    
    Public Sub New()
        MyBase.New()
        
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = false
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With UserAgent
            .ColEngName = "UserAgent"
            .ColFrsName = "کاربر"
            .Visible = true
            ' UserAgent is a visible foreign key with no grid flag. Its entity counterpart is
            ' Integer, while MW_SettingUserType's is Short.
            .DefineType = "numeric"
            .IsForignKey = true
        End With
        
        With MW_SettingUserType
            .ColEngName = "MW_SettingUserType"
            .ColFrsName = "نوع تنظیم"
            .Visible = true
            .DefineType = "numeric"
            .IsForignKey = true
        End With
        
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = true
            ' Description and Comment are the only string columns shown on screen; the other two
            ' string columns, ModifiedDate and CreatedDate, are hidden.
            .ShowInGrid = true
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With Comment
            .ColEngName = "Comment"
            .ColFrsName = "توضیح"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            ' Modifier, ModifiedDate, Creator and CreatedDate are all hidden here and use their
            ' English names as captions. In SettingFormBaseLimitation and SettingPublicTaskIssue,
            ' the same four columns are visible.
            .Visible = false
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = false
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = false
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = false
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        SetSetting
    End Sub
    
    ''' <summary>
    ''' Last step of New. ID ends with ShowInGrid False and Visible True, and the Visible value
    ''' replaces the False assigned in its With block.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = false
        ID.Visible = true
    End Sub
End Class
