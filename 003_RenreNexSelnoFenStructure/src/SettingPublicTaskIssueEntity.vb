''' <summary>
''' Carries one row of the table named by TbName as ten properties plus the table name, each a
''' direct read and write of its own backing field. Property names match the columns described by
''' SettingPublicTaskIssue. ID and ProjectNID are Decimal, the MW_ values are Short, Creator and
''' Modifier are Integer, and both dates are String.
''' </summary>
Public Class SettingPublicTaskIssueEntity
    
    ''' <summary>
    ''' Instance field with a default name; changing it on one object leaves every other instance at
    ''' the default.
    ''' </summary>
    Private M_TbName As String = "dbo.SettingPublicTaskIssue"
    
    Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property
    
    ''' <summary>
    ''' A Decimal ID can hold whole numbers beyond Integer's range and also accepts fractions, which
    ''' nothing here rounds. An unassigned ID reads 0.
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
    
    ''' <summary>
    ''' Short range is -32768 to 32767, and a wider value fails when converted, before the setter is
    ''' reached.
    ''' </summary>
    Private M_MW_MemberTask As Short
    
    Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberTask = Value
        End Set
    End Property
    
    Private M_MW_MemberCourse As Short
    
    Property MW_MemberCourse() As Short
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberCourse = Value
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
    
    ''' <summary>
    ''' Stored as the given text with no parsing, so the date format is whatever the caller wrote.
    ''' </summary>
    Private M_CreatedDate As String
    
    Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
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
    
    Private M_MW_Validation As Short
    
    Property MW_Validation() As Short
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal Value As Short)
            M_MW_Validation = Value
        End Set
    End Property
    
    Private M_MW_PriorityInTaskIssue As Short
    
    Property MW_PriorityInTaskIssue() As Short
        Get
            Return M_MW_PriorityInTaskIssue
        End Get
        Set(ByVal Value As Short)
            M_MW_PriorityInTaskIssue = Value
        End Set
    End Property
    
    Private M_ProjectNID As Decimal
    
    Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectNID = Value
        End Set
    End Property
    
End Class
