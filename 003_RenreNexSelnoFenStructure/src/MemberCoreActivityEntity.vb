''' <summary>
''' Holds one row of the dbo.MemberCoreActivity table as plain auto-properties with no behaviour;
''' TbName defaults to that table name. Capacity and task counts come in before/after pairs. A
''' parallel set of Second-prefixed fields repeats the same names and types.
''' </summary>
Public Class MemberCoreActivityEntity
    ''' <summary>
    ''' TbName is a writable property with a default rather than a constant, so each instance
    ''' carries its own table-name value.
    ''' </summary>
    Public Property TbName As String = "dbo.MemberCoreActivity"
    Public Property ID As Decimal
    Public Property ProjectNID As Decimal
    Public Property TaskTemplateHistory As Decimal
    Public Property MemberCore As Decimal
    Public Property MW_MemberCourse As Short
    Public Property MW_MemberDegree As Short
    Public Property MW_MemberTask As Short
    ''' <summary>
    ''' Capacities are Integer while task counts and coefficients are Decimal. In VB, arithmetic
    ''' that mixes the two widens to Decimal.
    ''' </summary>
    Public Property MemberBeforeCapacity As Integer
    Public Property ProjectCapacity As Integer
    Public Property MemberAfterCapacity As Integer
    Public Property MemberBeforeTaskCount As Decimal
    Public Property ProjectTaskCoff As Decimal
    Public Property MemberAfterTaskCount As Decimal
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String
    Public Property MemberCoreSpecialization As Decimal
    Public Property BeforeMemberCoreSpecializationHistory As Decimal
    Public Property MW_Activitystatuse As Short
    Public Property ActivityDate As String
    Public Property RegisterTime As String
    Public Property MemberCoreProjectGift As Decimal
    Public Property PrintUserDateInfo As String
    ''' <summary>
    ''' Each Second-prefixed field mirrors a capacity, task-count, coefficient or specialization
    ''' field above with the same type, though listed in a different order.
    ''' </summary>
    Public Property SecondMemberAfterCapacity As Integer
    Public Property SecondMemberBeforeCapacity As Integer
    Public Property SecondProjectCapacity As Integer
    Public Property SecondProjectTaskCoff As Decimal
    Public Property SecondMemberAfterTaskCount As Decimal
    Public Property SecondMemberBeforeTaskCount As Decimal
    Public Property SecondMemberCoreSpecialization As Decimal
    Public Property MW_ProjectNIDCalcByUser As Short
End Class
