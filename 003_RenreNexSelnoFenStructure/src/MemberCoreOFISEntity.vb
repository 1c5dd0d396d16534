Option Explicit On
Option Strict On
''' <summary>
''' Carries one fingerprint-template row of dbo.MemberCoreOFIS. TemplateOFIS is a String and starts
''' as Nothing.
''' </summary>
Public Class MemberCoreOFISEntity

    ''' <summary>
    ''' TbName starts as the table this row belongs to, but its public setter lets a caller replace
    ''' it with any string, and nothing here checks the new value.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreOFIS"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property
    Private M_ID As Decimal
    ''' <summary>
    ''' Every property in this class passes straight through to its backing field, with no
    ''' validation or conversion, so a caller gets back exactly the value it last set.
    ''' </summary>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' ID and MemberCore are Decimal fields, so both read as 0 on a new instance until they are
    ''' assigned.
    ''' </summary>
    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCore = Value
        End Set
    End Property
    Private M_TemplateOFIS As String
    Public Property TemplateOFIS() As String
        Get
            Return M_TemplateOFIS
        End Get
        Set(ByVal Value As String)
            M_TemplateOFIS = Value
        End Set
    End Property
    ''' <summary>
    ''' Short holds only -32,768 to 32,767. The same limit applies to FingerIndex.
    ''' </summary>
    Private M_MW_FilesType As Short
    Public Property MW_FilesType() As Short
        Get
            Return M_MW_FilesType
        End Get
        Set(ByVal Value As Short)
            M_MW_FilesType = Value
        End Set
    End Property
    ''' <summary>
    ''' An unset FingerIndex or MW_FilesType reads as 0, which looks the same as an explicit 0.
    ''' </summary>
    Private M_FingerIndex As Short
    Public Property FingerIndex() As Short
        Get
            Return M_FingerIndex
        End Get
        Set(ByVal Value As Short)
            M_FingerIndex = Value
        End Set
    End Property

End Class
