''' <summary>
''' Holds one row of the owner project table as plain typed values, with TbName naming the table,
''' dbo.OwnerProject by default. It has no methods or validation, and every property simply stores
''' and returns its value. Numeric fields therefore start at zero and string fields at Nothing until
''' set. The types are CLR types, not column descriptors, so a value outside a field's range fails
''' when it is converted on assignment.
''' </summary>
Public Class OwnerProjectEntity
    ''' <summary>
    ''' An instance field, so each entity can point at a different table name. Changing it affects
    ''' only this object.
    ''' </summary>
    Private M_TbName As String = "dbo.OwnerProject"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property


    ''' <summary>
    ''' ID, NID, OwnerRegisterInfo and FullName are Decimal. They hold values up to about 7.9e28
    ''' without the binary rounding of Double.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Private M_NID As Decimal
    Public Property NID() As Decimal
        Get
            Return M_NID
        End Get
        Set(ByVal value As Decimal)
            M_NID = value
        End Set
    End Property
    Private M_OwnerRegisterInfo As Decimal
    Public Property OwnerRegisterInfo() As Decimal
        Get
            Return M_OwnerRegisterInfo
        End Get
        Set(ByVal value As Decimal)
            M_OwnerRegisterInfo = value
        End Set
    End Property
    Private M_FullName As Decimal
    Public Property FullName() As Decimal
        Get
            Return M_FullName
        End Get
        Set(ByVal value As Decimal)
            M_FullName = value
        End Set
    End Property
    ''' <summary>
    ''' District through Shop are Short, limited to -32768..32767. Converting a larger Integer such
    ''' as 40000 into one throws an OverflowException instead of wrapping.
    ''' </summary>
    Private M_District As Short
    Public Property District() As Short
        Get
            Return M_District
        End Get
        Set(ByVal value As Short)
            M_District = value
        End Set
    End Property
    Private M_Region As Short
    Public Property Region() As Short
        Get
            Return M_Region
        End Get
        Set(ByVal value As Short)
            M_Region = value
        End Set
    End Property
    Private M_Block As Short
    Public Property Block() As Short
        Get
            Return M_Block
        End Get
        Set(ByVal value As Short)
            M_Block = value
        End Set
    End Property
    Private M_House As Short
    Public Property House() As Short
        Get
            Return M_House
        End Get
        Set(ByVal value As Short)
            M_House = value
        End Set
    End Property
    Private M_Building As Short
    Public Property Building() As Short
        Get
            Return M_Building
        End Get
        Set(ByVal value As Short)
            M_Building = value
        End Set
    End Property
    Private M_Apartment As Short
    Public Property Apartment() As Short
        Get
            Return M_Apartment
        End Get
        Set(ByVal value As Short)
            M_Apartment = value
        End Set
    End Property
    Private M_Shop As Short
    Public Property Shop() As Short
        Get
            Return M_Shop
        End Get
        Set(ByVal value As Short)
            M_Shop = value
        End Set
    End Property
    ''' <summary>
    ''' Strings default to Nothing, not an empty string. Reading Description, PhoneProject,
    ''' AddressProject or the date fields before they are set returns Nothing.
    ''' </summary>
    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property
    ''' <summary>
    ''' BI_Province, BI_City, CountFloor, BI_EsRegion and the audit user fields are Integer. They
    ''' accept values up to 2147483647 before conversion overflows.
    ''' </summary>
    Private M_BI_Province As Integer
    Public Property BI_Province() As Integer
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As Integer)
            M_BI_Province = value
        End Set
    End Property
    Private M_BI_City As Integer
    Public Property BI_City() As Integer
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As Integer)
            M_BI_City = value
        End Set
    End Property
    Private M_PhoneProject As String
    Public Property PhoneProject() As String
        Get
            Return M_PhoneProject
        End Get
        Set(ByVal value As String)
            M_PhoneProject = value
        End Set
    End Property
    Private M_AddressProject As String
    Public Property AddressProject() As String
        Get
            Return M_AddressProject
        End Get
        Set(ByVal value As String)
            M_AddressProject = value
        End Set
    End Property
    ''' <summary>
    ''' MainMetraj is the only Double. It can carry fractional areas but with binary rounding: for
    ''' example, 0.1 + 0.2 does not equal 0.3 exactly.
    ''' </summary>
    Private M_MainMetraj As Double
    Public Property MainMetraj() As Double
        Get
            Return M_MainMetraj
        End Get
        Set(ByVal value As Double)
            M_MainMetraj = value
        End Set
    End Property
    Private M_CountFloor As Integer
    Public Property CountFloor() As Integer
        Get
            Return M_CountFloor
        End Get
        Set(ByVal value As Integer)
            M_CountFloor = value
        End Set
    End Property

    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
    Private M_BI_EsRegion As Integer
    Public Property BI_EsRegion() As Integer
        Get
            Return M_BI_EsRegion
        End Get
        Set(ByVal value As Integer)
            M_BI_EsRegion = value
        End Set
    End Property
#Region "New Private"

    Private M_StructureType As String
    Public Property StructureType() As String
        Get
            Return M_StructureType
        End Get
        Set(ByVal value As String)
            M_StructureType = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as Short. An unset entity reports zero, which cannot be told apart from an explicitly
    ''' assigned zero.
    ''' </summary>
    Private M_MW_ProjectOwnerType As Short
    Public Property MW_ProjectOwnerType() As Short
        Get
            Return M_MW_ProjectOwnerType
        End Get
        Set(ByVal value As Short)
            M_MW_ProjectOwnerType = value
        End Set
    End Property

#End Region


End Class
