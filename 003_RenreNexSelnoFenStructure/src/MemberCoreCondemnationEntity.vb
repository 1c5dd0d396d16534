''' <summary>
''' Holds one condemnation row as typed fields, each a private backing field behind a public
''' property with no validation. TbName defaults to dbo.MemberCoreCondemnation and can be changed
''' per instance. The other property names are the same twelve as the columns of
''' MemberCoreCondemnation.
''' </summary>
Public Class MemberCoreCondemnationEntity

    ''' <summary>
    ''' The field initializer sets this at construction, so each instance starts with this table
    ''' name.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreCondemnation"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Decimal

    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(value As Decimal)
            M_ID = value
        End Set
    End Property
    Private M_MemberCore As Decimal

    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(value As Decimal)
            M_MemberCore = value
        End Set
    End Property
    ''' <summary>
    ''' This field is Integer, while MW_CondemnationValidation below is Short, although the
    ''' descriptor tags both as numeric foreign keys.
    ''' </summary>
    Private M_BI_CondemnationType As Integer

    Public Property BI_CondemnationType() As Integer
        Get
            Return M_BI_CondemnationType
        End Get
        Set(value As Integer)
            M_BI_CondemnationType = value
        End Set
    End Property
    Private M_RegDate As String

    Public Property RegDate() As String
        Get
            Return M_RegDate
        End Get
        Set(value As String)
            M_RegDate = value
        End Set
    End Property
    Private M_MW_CondemnationValidation As Short

    Public Property MW_CondemnationValidation() As Short
        Get
            Return M_MW_CondemnationValidation
        End Get
        Set(value As Short)
            M_MW_CondemnationValidation = value
        End Set
    End Property
    ''' <summary>
    ''' BeginInValidDate and EndInValidDate are free text, with no check that one precedes the
    ''' other, and an unset value stays Nothing.
    ''' </summary>
    Private M_BeginInValidDate As String

    Public Property BeginInValidDate() As String
        Get
            Return M_BeginInValidDate
        End Get
        Set(value As String)
            M_BeginInValidDate = value
        End Set
    End Property
    Private M_EndInValidDate As String

    Public Property EndInValidDate() As String
        Get
            Return M_EndInValidDate
        End Get
        Set(value As String)
            M_EndInValidDate = value
        End Set
    End Property
    Private M_Comment As String

    Public Property Comment() As String
        Get
            Return M_Comment
        End Get
        Set(value As String)
            M_Comment = value
        End Set
    End Property
    ''' <summary>
    ''' Modifier and Creator are Integer even though ID and MemberCore are Decimal, so a value above
    ''' 2147483647 cannot be stored in them.
    ''' </summary>
    Private M_Modifier As Integer

    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(value As Integer)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As String

    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As Integer

    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(value As Integer)
            M_Creator = value
        End Set
    End Property
    ''' <summary>
    ''' An entity created with New and never filled leaves every date string as Nothing and every
    ''' number as zero.
    ''' </summary>
    Private M_CreatedDate As String

    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(value As String)
            M_CreatedDate = value
        End Set
    End Property

End Class
