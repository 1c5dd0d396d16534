''' <summary>
''' Plain data holders with no logic: dashboard entries carrying a value, a percent and source-table
''' settings, named groups of those entries, form field descriptions, image placement settings, and
''' a simple ID and description pair.
''' </summary>
Public Class ObjectDashboard
    Property Header As String
    Property Value As Decimal
    Property Percent As Double
    Property Title As String
    Property TableSource As String
    Property TableSourceCondition As String
    Property TableTotalSource As String
    Property TableTotalSourceCondition As String
    Property IconName As String

End Class
Public Class ObjectCompareModel
    Property ObjectName As String
    ''' <summary>
    ''' Not initialized here, so it stays Nothing until a caller assigns a list.
    ''' </summary>
    Property ListOfData As List(Of ObjectDashboard)
End Class
Public Class FormBuilderObject
    Property type As String
    Property name As String
    Property label As String
    Property userData As List(Of String)
End Class
Public Class ImageSettingPlan
    ''' <summary>
    ''' These are public fields rather than properties, unlike the other classes in this file.
    ''' </summary>
    Public ImageUrl As String
    Public floadX As Double
    Public floatY As Double
    Public width As Integer
End Class
Public Class SimpleObjectModel
    ''' <summary>
    ''' ID kalaii kharid - Darkhast khardi
    ''' </summary>
    ''' <remarks>ID kalaii kharid - Darkhast khardi</remarks>
    Property ID As Decimal
    ''' <summary>
    ''' Kalaii kharid - Darkhast khardi
    ''' </summary>
    Property Description As String
End Class
