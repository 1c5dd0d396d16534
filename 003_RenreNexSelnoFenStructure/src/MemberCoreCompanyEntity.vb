''' <summary>
''' Holds one row of member company data as plain typed fields. Each public property wraps one
''' private backing field, and no getter or setter performs any check. TbName carries the qualified
''' table name, defaults to dbo.MemberCoreCompany and can be reassigned per instance. Numeric fields
''' start at zero and string fields at Nothing until assigned, so an unset numeric field cannot be
''' told apart from an explicit zero.
''' </summary>
Public Class MemberCoreCompanyEntity

    ''' <summary>
    ''' This is an instance field initializer, so each new object starts with this name, and a
    ''' change through TbName affects only that object.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreCompany"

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
    Private M_MemberCorePersonel As Decimal

    Public Property MemberCorePersonel() As Decimal
        Get
            Return M_MemberCorePersonel
        End Get
        Set(value As Decimal)
            M_MemberCorePersonel = value
        End Set
    End Property
    ''' <summary>
    ''' This value has no matching column in the MemberCoreCompany descriptor, so column metadata
    ''' built from that class does not cover it.
    ''' </summary>
    Private M_MemberCoreSpecializationHistory As Decimal

    Public Property MemberCoreSpecializationHistory() As Decimal
        Get
            Return M_MemberCoreSpecializationHistory
        End Get
        Set(value As Decimal)
            M_MemberCoreSpecializationHistory = value
        End Set
    End Property
    ''' <summary>
    ''' The MW_ fields are Short, so they cannot store values outside -32768 to 32767. Narrowing a
    ''' larger value into them under checked conversion raises an OverflowException.
    ''' </summary>
    Private M_MW_MemberTask As Short

    Public Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(value As Short)
            M_MW_MemberTask = value
        End Set
    End Property
    Private M_MW_MemberCourse As Short

    Public Property MW_MemberCourse() As Short
        Get
            Return M_MW_MemberCourse
        End Get
        Set(value As Short)
            M_MW_MemberCourse = value
        End Set
    End Property
    Private M_MW_MemberDegree As Short

    Public Property MW_MemberDegree() As Short
        Get
            Return M_MW_MemberDegree
        End Get
        Set(value As Short)
            M_MW_MemberDegree = value
        End Set
    End Property
    ''' <summary>
    ''' This field is Integer, unlike EffectCoff and FinalCapacity, which are Decimal, so a
    ''' fractional capacity cannot be kept here.
    ''' </summary>
    Private M_RegisterCapacity As Integer

    Public Property RegisterCapacity() As Integer
        Get
            Return M_RegisterCapacity
        End Get
        Set(value As Integer)
            M_RegisterCapacity = value
        End Set
    End Property
    Private M_EffectCoff As Decimal

    Public Property EffectCoff() As Decimal
        Get
            Return M_EffectCoff
        End Get
        Set(value As Decimal)
            M_EffectCoff = value
        End Set
    End Property
    Private M_FinalCapacity As Decimal

    Public Property FinalCapacity() As Decimal
        Get
            Return M_FinalCapacity
        End Get
        Set(value As Decimal)
            M_FinalCapacity = value
        End Set
    End Property
    ''' <summary>
    ''' Dates are held as strings with no parsing or format check, so whatever text is assigned is
    ''' stored unchanged.
    ''' </summary>
    Private M_AssignDate As String

    Public Property AssignDate() As String
        Get
            Return M_AssignDate
        End Get
        Set(value As String)
            M_AssignDate = value
        End Set
    End Property
    ''' <summary>
    ''' Like MemberCoreSpecializationHistory, this value has no column in the MemberCoreCompany
    ''' descriptor.
    ''' </summary>
    Private M_MemberCoreCompanyHistory As Decimal

    Public Property MemberCoreCompanyHistory() As Decimal
        Get
            Return M_MemberCoreCompanyHistory
        End Get
        Set(value As Decimal)
            M_MemberCoreCompanyHistory = value
        End Set
    End Property
    Private M_UnAssignDate As String

    Public Property UnAssignDate() As String
        Get
            Return M_UnAssignDate
        End Get
        Set(value As String)
            M_UnAssignDate = value
        End Set
    End Property
    Private M_MW_MemberCompanyActive As Short

    Public Property MW_MemberCompanyActive() As Short
        Get
            Return M_MW_MemberCompanyActive
        End Get
        Set(value As Short)
            M_MW_MemberCompanyActive = value
        End Set
    End Property
    ''' <summary>
    ''' This field is String, while the other reference fields are numeric. It matches the "string"
    ''' type tag on the BI_MemberCompanyType column.
    ''' </summary>
    Private M_BI_MemberCompanyType As String

    Public Property BI_MemberCompanyType() As String
        Get
            Return M_BI_MemberCompanyType
        End Get
        Set(value As String)
            M_BI_MemberCompanyType = value
        End Set
    End Property

End Class
