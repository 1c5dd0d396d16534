''' <summary>
''' Holds one row of the table named by TbName as nine typed properties plus the table name, each
''' reading and writing its own field with no validation. The names pair one to one with the columns
''' configured in SettingUser. A fresh instance has 0 in every numeric field and Nothing in every
''' string except TbName.
''' </summary>
Public Class SettingUserEntity
    
    ''' <summary>
    ''' Default table name. Since it is an instance field with a public setter, a caller can point a
    ''' single object at another table name.
    ''' </summary>
    Private M_TbName As String = "dbo.SettingUser"
    
    Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property
    
    ''' <summary>
    ''' ID is Decimal here, while UserAgent, Creator and Modifier are Integer, so an ID above
    ''' 2147483647 still fits.
    ''' </summary>
    Private M_ID As Decimal
    
    Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property
    
    Private M_UserAgent As Integer
    
    Property UserAgent() As Integer
        Get
            Return M_UserAgent
        End Get
        Set(ByVal Value As Integer)
            M_UserAgent = Value
        End Set
    End Property
    
    Private M_MW_SettingUserType As Short
    
    Property MW_SettingUserType() As Short
        Get
            Return M_MW_SettingUserType
        End Get
        Set(ByVal Value As Short)
            M_MW_SettingUserType = Value
        End Set
    End Property
    
    ''' <summary>
    ''' Description and Comment accept any string, including Nothing or an empty string; no length
    ''' or content rule applies here.
    ''' </summary>
    Private M_Description As String
    
    Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal Value As String)
            M_Description = Value
        End Set
    End Property
    
    Private M_Comment As String
    
    Property Comment() As String
        Get
            Return M_Comment
        End Get
        Set(ByVal Value As String)
            M_Comment = Value
        End Set
    End Property
    
    Private M_Modifier As Integer
    
    Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Integer)
            M_Modifier = Value
        End Set
    End Property
    
    Private M_ModifiedDate As String
    
    Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property
    
    Private M_Creator As Integer
    
    Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Integer)
            M_Creator = Value
        End Set
    End Property
    
    Private M_CreatedDate As String
    
    Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property
    
End Class
