' Adds five owner contact properties that carry no Column attribute, so the table mapping leaves
' them unmapped.
Partial Public Class OwnerComplainant
    Public Property Extra_FirstNameOwner As String
    Public Property Extra_LastNameOwner As String
    Public Property Extra_MobileOwner As String
    Public Property Extra_PhoneOwner As String
    Public Property Extra_AddressOwner As String
End Class
