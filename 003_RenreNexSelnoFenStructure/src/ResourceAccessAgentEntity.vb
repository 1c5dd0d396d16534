''' <summary>
''' Holds one row of the ResourceAccessAgent table: a resource, user and role reference, an
''' MW_SecurAccess value, and who created and last changed the row and when. Properties are plain
''' get/set pairs with no checks. TbName defaults to "dbo.ResourceAccessAgent" but can be
''' reassigned.
''' </summary>
Public Class ResourceAccessAgentEntity
    Private M_TbName As String = "dbo.ResourceAccessAgent"
    ''' <summary>
    ''' Unlike the Decimal ID of the other entity classes, this ID is an Int32, so it cannot hold
    ''' values above 2147483647.
    ''' </summary>
    Private M_ID As Int32
    ''' <summary>
    ''' Each reference is a bare Int32 with no check that it matches a row elsewhere, and an unset
    ''' one reads 0.
    ''' </summary>
    Private M_ResourceAgent As Int32
    Private M_UserAgent As Int32
    Private M_RoleAgent As Int32
    Private M_MW_SecurAccess As Int32
    Private M_Modifier As Int32
    ''' <summary>
    ''' Dates are kept as strings, as in the other entities, so no date parsing or validation
    ''' happens here.
    ''' </summary>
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
    Public Property ID() As Int32
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Int32)
            M_ID = Value
        End Set
    End Property
    Public Property ResourceAgent() As Int32
        Get
            Return M_ResourceAgent
        End Get
        Set(ByVal Value As Int32)
            M_ResourceAgent = Value
        End Set
    End Property
    Public Property UserAgent() As Int32
        Get
            Return M_UserAgent
        End Get
        Set(ByVal Value As Int32)
            M_UserAgent = Value
        End Set
    End Property
    Public Property RoleAgent() As Int32
        Get
            Return M_RoleAgent
        End Get
        Set(ByVal Value As Int32)
            M_RoleAgent = Value
        End Set
    End Property
    Public Property MW_SecurAccess() As Int32
        Get
            Return M_MW_SecurAccess
        End Get
        Set(ByVal Value As Int32)
            M_MW_SecurAccess = Value
        End Set
    End Property
    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Int32)
            M_Modifier = Value
        End Set
    End Property
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property
    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Int32)
            M_Creator = Value
        End Set
    End Property
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property
End Class
