' Holds one row's values for the dbo.MemberCoreOffDay table as plain typed properties, one for
' each column of the MemberCoreOffDay descriptor. TbName carries the schema-qualified table name
' and can be reassigned. No setter validates anything; values are stored exactly as given.
Option Explicit On
Option Strict On
Public Class MemberCoreOffDayEntity

    ''' <summary>
    ''' Each new instance starts with this schema-qualified name. Setting TbName replaces it
    ''' outright with no check.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreOffDay"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property
    ''' <summary>
    ''' Numeric fields default to 0 and string fields to Nothing, so an entity that was never filled
    ''' reports ID 0 rather than an absent value.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property

    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCore = Value
        End Set
    End Property

    Private M_EndDateValidation As String
    Public Property EndDateValidation() As String
        Get
            Return M_EndDateValidation
        End Get
        Set(ByVal Value As String)
            M_EndDateValidation = Value
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are Integer, while ID and MemberCore are Decimal. With Option Strict
    ''' On, copying a Decimal into them needs CInt or similar; for example, CInt(7.5D) gives 8 by
    ''' rounding half to even.
    ''' </summary>
    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Integer)
            M_Modifier = Value
        End Set
    End Property

    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property

    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Integer)
            M_Creator = Value
        End Set
    End Property

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property

    Private M_BI_ValidationComment As Integer
    Public Property BI_ValidationComment() As Integer
        Get
            Return M_BI_ValidationComment
        End Get
        Set(ByVal Value As Integer)
            M_BI_ValidationComment = Value
        End Set
    End Property

End Class
