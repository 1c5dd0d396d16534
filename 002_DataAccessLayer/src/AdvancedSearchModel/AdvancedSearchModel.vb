' Plain property bags naming a schema, table and field to select, and a condition string for a
' table; they contain no logic.
Namespace AdvancedSearchModel
Public Class SelectModel
    Public Property Schema As String
    Public Property TableName As String
    Public Property FieldName As String
    Public Property FullEntityName As String
End Class
Public Class ConditionModel

    Public Property Schema As String
    Public Property TableName As String
    Public Property Condition As String
    Public Property ExpFarsi As String

End Class
End Namespace
