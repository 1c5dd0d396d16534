''' <summary>
''' Row values for the second-level detail table, with the IDs of both of its parent rows.
''' </summary>
Public Class BI_CondemnationKhandeDetailSecondEntity
    ''' <summary>
    ''' Every new instance starts with this schema-qualified table name, but the setter lets a
    ''' caller replace it per instance.
    ''' </summary>
    Private M_TbName As String = "dbo.BI_CondemnationKhandeDetailSecond"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' Int32, the same width used for IDs in the other condemnation tables.
    ''' </summary>
    Private M_ID As Int32
    Public Property ID() As Int32
        Get
            Return M_ID
        End Get
        Set(ByVal value As Int32)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Description and EntityCode have no initializer, so they stay Nothing until assigned.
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
    Private M_EntityCode As String
    Public Property EntityCode() As String
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As String)
            M_EntityCode = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the ID of the top-level BI_CondemnationKhande parent row; as an Int32 it reads 0 until
    ''' set.
    ''' </summary>
    Private M_BI_CondemnationKhande As Int32
    Public Property BI_CondemnationKhande() As Int32
        Get
            Return M_BI_CondemnationKhande
        End Get
        Set(ByVal value As Int32)
            M_BI_CondemnationKhande = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the ID of the intermediate BI_CondemnationKhandeDetail parent row; it is set
    ''' independently of BI_CondemnationKhande, and this class does nothing to keep the two
    ''' consistent.
    ''' </summary>
    Private M_BI_CondemnationKhandeDetail As Int32
    Public Property BI_CondemnationKhandeDetail() As Int32
        Get
            Return M_BI_CondemnationKhandeDetail
        End Get
        Set(ByVal value As Int32)
            M_BI_CondemnationKhandeDetail = value
        End Set
    End Property
End Class
