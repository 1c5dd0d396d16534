''' <summary>
''' Holds one mission row as plain typed values, with TbName defaulting to "dbo.MemberCoreMission".
''' It stores whatever it is given and performs no validation, conversion or defaulting of its own.
''' </summary>
Public Class MemberCoreMissionEntity

    ''' <summary>
    ''' TbName is settable, so a caller can redirect this entity to another table name. Nothing
    ''' checks the value.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreMission"
    Private M_ID As Decimal
    ''' <summary>
    ''' MemberCore is Decimal, matching the MemberCore fields of the license-history and message
    ''' entities, so the same value can be shared across them.
    ''' </summary>
    Private M_MemberCore As Decimal
    ''' <summary>
    ''' MissionInMonth is an Int32 that reads 0 until assigned, so an unset count cannot be told
    ''' apart from a real zero.
    ''' </summary>
    Private M_MissionInMonth As Int32
    ''' <summary>
    ''' LastMonthDate is a String with no parsing or format check, and it stays Nothing until
    ''' assigned.
    ''' </summary>
    Private M_LastMonthDate As String
    Private M_Modifier As Int32
    Private M_ModifiedDate As String
    Private M_Creator As Int32
    Private M_CreatedDate As String

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property
    ''' <summary>
    ''' MissionInMonth's getter and setter pass the value through unchanged, and the other
    ''' properties behave the same way.
    ''' </summary>
    Public Property MissionInMonth() As Int32
        Get
            Return M_MissionInMonth
        End Get
        Set(ByVal value As Int32)
            M_MissionInMonth = value
        End Set
    End Property
    Public Property LastMonthDate() As String
        Get
            Return M_LastMonthDate
        End Get
        Set(ByVal value As String)
            M_LastMonthDate = value
        End Set
    End Property
    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Int32)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Int32)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property

End Class
