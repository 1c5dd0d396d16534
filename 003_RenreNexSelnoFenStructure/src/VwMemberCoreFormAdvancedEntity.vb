''' <summary>
''' Holds the fields of the dbo.VwMemberCoreFormAdvanced view as a plain record with a TbName
''' default.
''' </summary>
Public Class VwMemberCoreFormAdvancedEntity
    Public Property TbName() As String = "dbo.VwMemberCoreFormAdvanced"
    Public Property BaseFormTemplate() As Decimal
    Public Property FromDate() As String
    Public Property FormTime() As String
    Public Property FormNumber() As String
    Public Property MemberComment() As String
    ''' <summary>
    ''' BaseFormTemplate, MemberCore and PersonelAgentReciever are Decimal, and the MW_ fields are
    ''' Short. The fields named for dates and times, such as FromDate, FormTime and
    ''' StatuseDateAndTime, are held as strings.
    ''' </summary>
    Public Property MemberCore() As Decimal
    Public Property PersonelAgentReciever() As Decimal
    Public Property MW_MemberFormArchive() As Short
    Public Property MW_MemberFormStatuse() As Short
    Public Property StatuseDateAndTime() As String
    Public Property NID() As String
    Public Property MW_ParamType() As Short
    Public Property ParamValue() As String
    Public Property ParamName() As String
End Class
