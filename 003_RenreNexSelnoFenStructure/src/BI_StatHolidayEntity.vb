' Plain row holder for the holiday table named by TbName, with a 16-bit key.
#Region "BI_StatHoliday Class"
Public Class BI_StatHolidayEntity
#Region "Property"

    Public Property TbName As String = "dbo.BI_StatHoliday"

    Public Property ID As Int16

    Public Property StatHoliday As String


    Public Property Year As String

#End Region

End Class
#End Region
