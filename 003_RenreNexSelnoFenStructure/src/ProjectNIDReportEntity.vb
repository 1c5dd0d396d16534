''' <summary>
''' Holds one row of the project report table as typed values, using the same property names as the
''' ProjectNIDReport column class, plus a TbName naming the table. Each property is a plain get/set
''' over its field, with no checks or conversion.
''' </summary>
Public Class ProjectNIDReportEntity
    ''' <summary>
    ''' Defaults to the schema-qualified "dbo.ProjectNIDReport", but it is writable, so an instance
    ''' can be pointed at another table name.
    ''' </summary>
    Private M_TbName As String = "dbo.ProjectNIDReport"
    ''' <summary>
    ''' ID and ProjectNID are Decimal, while Modifier, Creator and the report type are Int32, even
    ''' though the column class marks all of them "numeric".
    ''' </summary>
    Private M_ID As Decimal
    Private M_ProjectNID As Decimal
    ''' <summary>
    ''' String fields stay Nothing and numeric fields stay 0 until set, so an unset numeric field
    ''' cannot be told apart from one holding zero.
    ''' </summary>
    Private M_ReportTxt As String
    Private M_Modifier As Int32
    Private M_ModifiedDate As String
    Private M_Creator As Int32
    Private M_CreatedDate As String
    Private M_BI_ProjectNIDReportType As Int32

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
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectNID = Value
        End Set
    End Property
    Public Property ReportTxt() As String
        Get
            Return M_ReportTxt
        End Get
        Set(ByVal Value As String)
            M_ReportTxt = Value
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
    Public Property BI_ProjectNIDReportType() As Int32
        Get
            Return M_BI_ProjectNIDReportType
        End Get
        Set(ByVal Value As Int32)
            M_BI_ProjectNIDReportType = Value
        End Set
    End Property
End Class
