''' <summary>
''' Holds one row of dbo.VwResourceAccess, named by the default TbName. Besides TbName, only
''' Description, Comment and IconUrl are text; every other field is an Integer.
''' </summary>
Public Class VwResourceAccessEntity
    Public Property TbName As String = "dbo.VwResourceAccess"
    Public Property ID As Integer
    Public Property Description As String
    Public Property Comment As String
    Public Property SortOrder As Integer
    Public Property IconUrl As String
    Public Property ResourceAgentParent As Integer
    Public Property MW_ResourceType As Integer
    Public Property MW_ConfirmNeeded As Integer
    Public Property MW_ResourceModeling As Integer
    Public Property UserAgent As Integer
    Public Property RoleAgent As Integer
    Public Property SecurAccess As Integer

End Class
