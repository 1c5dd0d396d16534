''' <summary>
''' Holds one exception record as typed values for the ExceptionProjectNID columns. The constructor
''' sets TbName to the schema-qualified table name. Value fields start at 0, and the string fields,
''' including the dates, start at Nothing until assigned.
''' </summary>
Public Class ExceptionProjectNIDEntity
    Private M_TbName As String
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Sub New()
        M_TbName = "dbo.ExceptionProjectNID"
    End Sub

    ''' <summary>
    ''' ID and ProjectNID are Decimal rather than Int32 as in the ESISanadSetting entities. They can
    ''' therefore hold keys beyond the Int32 range, for example 3000000000.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Private M_ProjectNID As Decimal
    Public Property ProjectNID As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNID = value
        End Set
    End Property

    ''' <summary>
    ''' MW_ExceptionType and MW_Validation are Int16, so values must fit in -32768 to 32767. A
    ''' larger value such as 40000 raises an OverflowException on conversion.
    ''' </summary>
    Private M_MW_ExceptionType As Int16
    Public Property MW_ExceptionType As Int16
        Get
            Return M_MW_ExceptionType
        End Get
        Set(ByVal value As Int16)
            M_MW_ExceptionType = value
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are Int32 and their dates are strings. The class never sets any of
    ''' them, so a new instance holds 0 and Nothing until the caller assigns values.
    ''' </summary>
    Private M_Modifier As Int32
    Public Property Modifier As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Int32)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As String
    Public Property ModifiedDate As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As Int32
    Public Property Creator As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Int32)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As String
    Public Property CreatedDate As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property

    Private M_IP As String
    Public Property IP As String
        Get
            Return M_IP
        End Get
        Set(ByVal value As String)
            M_IP = value
        End Set
    End Property

    Private M_MW_Validation As Int16
    Public Property MW_Validation As Int16
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As Int16)
            M_MW_Validation = value
        End Set
    End Property

    Private M_UserComment As String
    Public Property UserComment As String
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As String)
            M_UserComment = value
        End Set
    End Property

    Private M_FileUrl As String
    Public Property FileUrl As String
        Get
            Return M_FileUrl
        End Get
        Set(ByVal value As String)
            M_FileUrl = value
        End Set
    End Property

End Class
