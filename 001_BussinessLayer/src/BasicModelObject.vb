''' <summary>
''' Plain base model carrying a decimal ID and a description.
''' </summary>
Public Class BasicModelObject
    Public Property ID As Decimal = 0
    Public Property Description As String = ""
End Class
