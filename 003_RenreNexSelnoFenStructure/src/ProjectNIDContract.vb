Imports RenreNex.ClsColumn
''' <summary>
''' Row holder for dbo.ProjectNIDContract. The amount and percent fields are Integer, so each holds
''' at most 2,147,483,647; a value such as 2,500,000,000 does not fit.
''' </summary>
Public Class ProjectNIDContractEntity

    ''' <summary>
    ''' This starts as the schema-qualified contract table name and, like the other fields, is
    ''' returned exactly as last set.
    ''' </summary>
    Private M_TbName As String = "dbo.ProjectNIDContract"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Decimal
    ''' <summary>
    ''' ID is a Decimal, matching the "numeric" ID column. Unset, it reads as 0, the same as an
    ''' unset ProjectNID, so a zero reference and a missing one look alike.
    ''' </summary>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Same Decimal type as ProjectNIDEntity.ID. In ProjectNIDContract its column is a hidden
    ''' foreign key.
    ''' </summary>
    Private M_ProjectNID As Decimal
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNID = value
        End Set
    End Property

    ''' <summary>
    ''' Shares ProjectNID's type, but its column is visible and not flagged as a foreign key.
    ''' </summary>
    Private M_ProjectNIDCopy As Decimal
    ''' <summary>
    ''' Nothing keeps ProjectNIDCopy equal to ProjectNID. The two are set and read separately.
    ''' </summary>
    Public Property ProjectNIDCopy() As Decimal
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNIDCopy = value
        End Set
    End Property

    Private M_ContractValue As Integer
    ''' <summary>
    ''' No relation between ContractValue, PercentValue, PricePerMeter and FinalValue is computed or
    ''' checked here. Each holds whatever the caller assigns.
    ''' </summary>
    Public Property ContractValue() As Integer
        Get
            Return M_ContractValue
        End Get
        Set(ByVal value As Integer)
            M_ContractValue = value
        End Set
    End Property

    Private M_PercentValue As Integer
    ''' <summary>
    ''' PercentValue is an Integer, so a fractional percent cannot be stored. CInt rounds halves to
    ''' the nearest even number, so 12.5 becomes 12 and 13.5 becomes 14.
    ''' </summary>
    Public Property PercentValue() As Integer
        Get
            Return M_PercentValue
        End Get
        Set(ByVal value As Integer)
            M_PercentValue = value
        End Set
    End Property

    Private M_PricePerMeter As Integer
    Public Property PricePerMeter() As Integer
        Get
            Return M_PricePerMeter
        End Get
        Set(ByVal value As Integer)
            M_PricePerMeter = value
        End Set
    End Property

    Private M_PriPayPercent As Integer
    ''' <summary>
    ''' PriPayPercent has no 0 to 100 check, so 120 or -10 is stored as given.
    ''' </summary>
    Public Property PriPayPercent() As Integer
        Get
            Return M_PriPayPercent
        End Get
        Set(ByVal value As Integer)
            M_PriPayPercent = value
        End Set
    End Property

    Private M_FinalValue As Integer
    Public Property FinalValue() As Integer
        Get
            Return M_FinalValue
        End Get
        Set(ByVal value As Integer)
            M_FinalValue = value
        End Set
    End Property

    Private M_ESIValue As Integer
    Public Property ESIValue() As Integer
        Get
            Return M_ESIValue
        End Get
        Set(ByVal value As Integer)
            M_ESIValue = value
        End Set
    End Property

    Private M_TenPercentFirst As Integer
    ''' <summary>
    ''' TenPercentFirst and TenPercentFinal are plain stored numbers. Nothing here computes either
    ''' one from ContractValue or FinalValue.
    ''' </summary>
    Public Property TenPercentFirst() As Integer
        Get
            Return M_TenPercentFirst
        End Get
        Set(ByVal value As Integer)
            M_TenPercentFirst = value
        End Set
    End Property

    Private M_TenPercentFinal As Integer
    Public Property TenPercentFinal() As Integer
        Get
            Return M_TenPercentFinal
        End Get
        Set(ByVal value As Integer)
            M_TenPercentFinal = value
        End Set
    End Property

    ''' <summary>
    ''' Int16, so the count is limited to 32,767.
    ''' </summary>
    Private M_SplitCount As Int16
    ''' <summary>
    ''' Converting a value above 32,767 with CShort throws OverflowException rather than storing a
    ''' truncated count.
    ''' </summary>
    Public Property SplitCount() As Int16
        Get
            Return M_SplitCount
        End Get
        Set(ByVal value As Int16)
            M_SplitCount = value
        End Set
    End Property

    ''' <summary>
    ''' CheckLastDate and CheckLastSerial are plain strings. Nothing here parses them or checks
    ''' their format.
    ''' </summary>
    Private M_CheckLastDate As String
    Public Property CheckLastDate() As String
        Get
            Return M_CheckLastDate
        End Get
        Set(ByVal value As String)
            M_CheckLastDate = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal reference. In ProjectNIDContract its column is a hidden foreign key.
    ''' </summary>
    Private M_MemberCoreForm As Decimal
    Public Property MemberCoreForm() As Decimal
        Get
            Return M_MemberCoreForm
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreForm = value
        End Set
    End Property

    Private M_CheckLastSerial As String
    ''' <summary>
    ''' CheckLastSerial is a string, so a serial such as 000123 keeps its leading zeros.
    ''' </summary>
    Public Property CheckLastSerial() As String
        Get
            Return M_CheckLastSerial
        End Get
        Set(ByVal value As String)
            M_CheckLastSerial = value
        End Set
    End Property

End Class
''' <summary>
''' Column metadata for dbo.ProjectNIDContract. Each label repeats the English column name, so forms
''' and grids show raw names. Only SetSetting sets ShowInGrid, and only for ID; every other column
''' keeps ClsColumn's default.
''' </summary>
Public Class ProjectNIDContract
    Inherits BaseDataInfo

    Private M_ID As New ClsColumn
    Private M_ProjectNID As New ClsColumn
    Private M_ProjectNIDCopy As New ClsColumn
    Private M_ContractValue As New ClsColumn
    Private M_PercentValue As New ClsColumn
    Private M_PricePerMeter As New ClsColumn
    Private M_PriPayPercent As New ClsColumn
    Private M_FinalValue As New ClsColumn
    Private M_ESIValue As New ClsColumn
    Private M_TenPercentFirst As New ClsColumn
    Private M_TenPercentFinal As New ClsColumn
    Private M_SplitCount As New ClsColumn
    Private M_CheckLastDate As New ClsColumn
    Private M_MemberCoreForm As New ClsColumn
    Private M_CheckLastSerial As New ClsColumn

    ''' <summary>
    ''' Each getter returns the stored ClsColumn itself, so changing its members after construction
    ''' changes this object's settings. The setter swaps in another object and drops what New
    ''' configured for that column.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property

    Public Property ProjectNIDCopy() As ClsColumn
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNIDCopy = value
        End Set
    End Property

    Public Property ContractValue() As ClsColumn
        Get
            Return M_ContractValue
        End Get
        Set(ByVal value As ClsColumn)
            M_ContractValue = value
        End Set
    End Property

    Public Property PercentValue() As ClsColumn
        Get
            Return M_PercentValue
        End Get
        Set(ByVal value As ClsColumn)
            M_PercentValue = value
        End Set
    End Property

    Public Property PricePerMeter() As ClsColumn
        Get
            Return M_PricePerMeter
        End Get
        Set(ByVal value As ClsColumn)
            M_PricePerMeter = value
        End Set
    End Property

    Public Property PriPayPercent() As ClsColumn
        Get
            Return M_PriPayPercent
        End Get
        Set(ByVal value As ClsColumn)
            M_PriPayPercent = value
        End Set
    End Property

    Public Property FinalValue() As ClsColumn
        Get
            Return M_FinalValue
        End Get
        Set(ByVal value As ClsColumn)
            M_FinalValue = value
        End Set
    End Property

    Public Property ESIValue() As ClsColumn
        Get
            Return M_ESIValue
        End Get
        Set(ByVal value As ClsColumn)
            M_ESIValue = value
        End Set
    End Property

    Public Property TenPercentFirst() As ClsColumn
        Get
            Return M_TenPercentFirst
        End Get
        Set(ByVal value As ClsColumn)
            M_TenPercentFirst = value
        End Set
    End Property

    Public Property TenPercentFinal() As ClsColumn
        Get
            Return M_TenPercentFinal
        End Get
        Set(ByVal value As ClsColumn)
            M_TenPercentFinal = value
        End Set
    End Property

    Public Property SplitCount() As ClsColumn
        Get
            Return M_SplitCount
        End Get
        Set(ByVal value As ClsColumn)
            M_SplitCount = value
        End Set
    End Property

    Public Property CheckLastDate() As ClsColumn
        Get
            Return M_CheckLastDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CheckLastDate = value
        End Set
    End Property

    Public Property MemberCoreForm() As ClsColumn
        Get
            Return M_MemberCoreForm
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreForm = value
        End Set
    End Property

    Public Property CheckLastSerial() As ClsColumn
        Get
            Return M_CheckLastSerial
        End Get
        Set(ByVal value As ClsColumn)
            M_CheckLastSerial = value
        End Set
    End Property

    ''' <summary>
    ''' ProjectNID and MemberCoreForm are the only hidden foreign keys in this table. Apart from ID,
    ''' every other column is visible.
    ''' </summary>
    Sub New()
        ' The Visible = False set here is replaced by SetSetting once every block has run.
        With ID
            ' Every block sets ColEngName, ColFrsName, Visible, DefineType and IsForignKey.
            ' DefineType is "numeric" for every column except CheckLastDate and CheckLastSerial,
            ' which are "string".
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ProjectNID
            .ColEngName = "ProjectNID"
            ' This is the only column in this table whose label is not a copy of its English name.
            ' It uses the same Persian text as the NID column in ProjectNID.
            .ColFrsName = "کدنوسازی"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ProjectNIDCopy
            .ColEngName = "ProjectNIDCopy"
            .ColFrsName = "ProjectNIDCopy"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ContractValue
            .ColEngName = "ContractValue"
            .ColFrsName = "ContractValue"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With PercentValue
            .ColEngName = "PercentValue"
            .ColFrsName = "PercentValue"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With PricePerMeter
            .ColEngName = "PricePerMeter"
            .ColFrsName = "PricePerMeter"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With PriPayPercent
            .ColEngName = "PriPayPercent"
            .ColFrsName = "PriPayPercent"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With FinalValue
            .ColEngName = "FinalValue"
            .ColFrsName = "FinalValue"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ESIValue
            .ColEngName = "ESIValue"
            .ColFrsName = "ESIValue"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With TenPercentFirst
            .ColEngName = "TenPercentFirst"
            .ColFrsName = "TenPercentFirst"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With TenPercentFinal
            .ColEngName = "TenPercentFinal"
            .ColFrsName = "TenPercentFinal"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With SplitCount
            .ColEngName = "SplitCount"
            ' SplitCount is declared "numeric" like the Integer columns, even though the entity
            ' holds it as Int16. The metadata does not record the narrower range.
            .ColFrsName = "SplitCount"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CheckLastDate
            .ColEngName = "CheckLastDate"
            .ColFrsName = "CheckLastDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MemberCoreForm
            ' MemberCoreForm carries the same flags as ProjectNID above: hidden, numeric and a
            ' foreign key.
            .ColEngName = "MemberCoreForm"
            .ColFrsName = "MemberCoreForm"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CheckLastSerial
            .ColEngName = "CheckLastSerial"
            .ColFrsName = "CheckLastSerial"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' This call must stay last so that its ID settings are not overwritten by the ID block
        ' above.
        SetSetting()

    End Sub


    ''' <summary>
    ''' ID is left visible to forms but excluded from the grid, the same as in ProjectNID and
    ''' ProjectNIDCoff.
    ''' </summary>
    Private Sub SetSetting()
        ' Without this line, ID would keep ClsColumn's grid default, like every other column in
        ' this table.
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
