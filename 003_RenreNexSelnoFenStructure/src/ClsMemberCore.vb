' Holds column metadata for member-core tariff documents and a record-plus-metadata pair for
' member-core transfers. MemberCoreTariffSanad and MemberCoreTransfer inherit BaseDataInfo and
' expose one ClsColumn per table column, filled in their constructors with a column name, a
' display label, visibility, a numeric or string type tag and a foreign-key flag. Each constructor
' ends by calling its private SetSetting, which overrides the ID column after the defaults.
' MemberCoreTransferEntity carries the typed values of one transfer row under the same column
' names, with a writable default table name.
#Region "MemberCoreTarriffSanad"

''' <summary>
''' Column metadata for tariff documents; unlike the other metadata classes here, most columns get a
''' Persian display label in ColFrsName and an explicit ShowInGrid value.
''' </summary>
Public Class MemberCoreTariffSanad
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each of the nineteen columns is created at declaration, so every getter returns a live
    ''' ClsColumn before the constructor touches it.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_MemberCore As ClsColumn = New ClsColumn
    Private M_BI_MemberSanadTariff As ClsColumn = New ClsColumn
    Private M_MemberCoreActivity As ClsColumn = New ClsColumn
    Private M_BI_TariffGroupProject As ClsColumn = New ClsColumn
    Private M_PricePerMeter As ClsColumn = New ClsColumn
    Private M_ProjectCapacity As ClsColumn = New ClsColumn
    Private M_SanadCapacity As ClsColumn = New ClsColumn
    Private M_SanadValue As ClsColumn = New ClsColumn
    Private M_ProjectNID As ClsColumn = New ClsColumn
    Private M_SanadDate As ClsColumn = New ClsColumn
    Private M_SanadTime As ClsColumn = New ClsColumn
    Private M_MW_MemberSanadValue As ClsColumn = New ClsColumn
    Private M_RealSanadValue As ClsColumn = New ClsColumn
    Private M_Modifier As ClsColumn = New ClsColumn
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    Private M_Creator As ClsColumn = New ClsColumn
    Private M_CreatedDate As ClsColumn = New ClsColumn
    Private M_FileUrl As ClsColumn = New ClsColumn
    ''' <summary>
    ''' Setting a property swaps in a different ClsColumn; the constructor's configuration stays
    ''' with the old object and is not copied to the new one.
    ''' </summary>
    Public Property ID() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_ID = input
        End Set
        Get
            Return M_ID
        End Get
    End Property
    Public Property MemberCore() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_MemberCore = input
        End Set
        Get
            Return M_MemberCore
        End Get
    End Property
    ''' <summary>
    ''' Visible foreign-key column shown in the grid; its display label is the same string as the
    ''' one given to MW_MemberSanadValue further down.
    ''' </summary>
    Public Property BI_MemberSanadTariff() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_BI_MemberSanadTariff = input
        End Set
        Get
            Return M_BI_MemberSanadTariff
        End Get
    End Property
    Public Property MemberCoreActivity() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_MemberCoreActivity = input
        End Set
        Get
            Return M_MemberCoreActivity
        End Get
    End Property
    Public Property BI_TariffGroupProject() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_BI_TariffGroupProject = input
        End Set
        Get
            Return M_BI_TariffGroupProject
        End Get
    End Property
    Public Property PricePerMeter() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_PricePerMeter = input
        End Set
        Get
            Return M_PricePerMeter
        End Get
    End Property
    Public Property ProjectCapacity() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_ProjectCapacity = input
        End Set
        Get
            Return M_ProjectCapacity
        End Get
    End Property
    Public Property SanadCapacity() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_SanadCapacity = input
        End Set
        Get
            Return M_SanadCapacity
        End Get
    End Property
    Public Property SanadValue() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_SanadValue = input
        End Set
        Get
            Return M_SanadValue
        End Get
    End Property
    Public Property ProjectNID() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_ProjectNID = input
        End Set
        Get
            Return M_ProjectNID
        End Get
    End Property
    Public Property SanadDate() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_SanadDate = input
        End Set
        Get
            Return M_SanadDate
        End Get
    End Property
    Public Property SanadTime() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_SanadTime = input
        End Set
        Get
            Return M_SanadTime
        End Get
    End Property
    Public Property MW_MemberSanadValue() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_MW_MemberSanadValue = input
        End Set
        Get
            Return M_MW_MemberSanadValue
        End Get
    End Property
    Public Property RealSanadValue() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_RealSanadValue = input
        End Set
        Get
            Return M_RealSanadValue
        End Get
    End Property
    Public Property Modifier() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_Modifier = input
        End Set
        Get
            Return M_Modifier
        End Get
    End Property
    Public Property ModifiedDate() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_ModifiedDate = input
        End Set
        Get
            Return M_ModifiedDate
        End Get
    End Property
    Public Property Creator() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_Creator = input
        End Set
        Get
            Return M_Creator
        End Get
    End Property
    Public Property CreatedDate() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_CreatedDate = input
        End Set
        Get
            Return M_CreatedDate
        End Get
    End Property
    Public Property FileUrl() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_FileUrl = input
        End Set
        Get
            Return M_FileUrl
        End Get
    End Property

    ''' <summary>
    ''' Fills every column in declaration order, then applies SetSetting; the net state of each
    ''' column is whatever its last assignment here left.
    ''' </summary>
    Public Sub New()

        ' Visible False here is overwritten by SetSetting, so a finished instance has ID.Visible =
        ' True and ID.ShowInGrid = False.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Unlike the validation and transfer classes, MemberCore is visible and shown in the grid
        ' here, with a Persian label instead of the English name.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.BI_MemberSanadTariff
            .ColEngName = "BI_MemberSanadTariff"
            .ColFrsName = "نوع سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Hidden from both the form and the grid and not flagged as a foreign key, although it is
        ' tagged numeric like the flagged columns.
        With Me.MemberCoreActivity
            .ColEngName = "MemberCoreActivity"
            .ColFrsName = "MemberCoreActivity"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Visible foreign-key column; with BI_MemberSanadTariff and MemberCore it is one of the
        ' shown columns that reference another table.
        With Me.BI_TariffGroupProject
            .ColEngName = "BI_TariffGroupProject"
            .ColFrsName = "گروه تعرفه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' PricePerMeter, ProjectCapacity and SanadCapacity are all visible, shown in the grid and
        ' tagged numeric, with no foreign-key flag.
        With Me.PricePerMeter
            .ColEngName = "PricePerMeter"
            .ColFrsName = "مبلغ هر متر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.ProjectCapacity
            .ColEngName = "ProjectCapacity"
            .ColFrsName = "متراژکل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.SanadCapacity
            .ColEngName = "SanadCapacity"
            .ColFrsName = "متراژاعمال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' SanadValue is hidden from both form and grid, while RealSanadValue below is the amount
        ' column actually shown.
        With Me.SanadValue
            .ColEngName = "SanadValue"
            .ColFrsName = "مبلغ کل سند"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Tagged numeric and flagged as a foreign key even though it is shown in the grid like the
        ' plain value columns.
        With Me.ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Date and time are separate string columns, so no combined timestamp type is declared and
        ' each is shown on its own.
        With Me.SanadDate
            .ColEngName = "SanadDate"
            .ColFrsName = "تاریخ سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.SanadTime
            .ColEngName = "SanadTime"
            .ColFrsName = "زمان سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Hidden foreign-key column carrying the same label as BI_MemberSanadTariff; since this
        ' one is invisible, only BI_MemberSanadTariff shows that label.
        With Me.MW_MemberSanadValue
            .ColEngName = "MW_MemberSanadValue"
            .ColFrsName = "نوع سند"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The visible, grid-shown amount column, in contrast to the hidden SanadValue above.
        With Me.RealSanadValue
            .ColEngName = "RealSanadValue"
            .ColFrsName = "مبلغ سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The audit columns here get no ShowInGrid assignment, so their grid setting is whatever
        ' ClsColumn holds by default.
        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Stored and tagged as a string, visible and shown in the grid with a Persian label.
        With Me.FileUrl
            .ColEngName = "FileUrl"
            .ColFrsName = "تصویرفیش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Runs last so the ID overrides are not undone by the With block above.
        Call SetSetting()
    End Sub
    ''' <summary>
    ''' Same ID overrides as in the other metadata classes: ID stays visible but is kept out of the
    ''' grid.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class


#End Region

#Region "MemberCoreTransfer"

''' <summary>
''' Plain value holder for one transfer row; its fourteen value fields line up one to one, and in
''' the same order, with the columns of MemberCoreTransfer.
''' </summary>
Public Class MemberCoreTransferEntity
    ''' <summary>
    ''' Default table name, replaceable through TbName without any check.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreTransfer"
    Private M_ID As [Decimal]
    Private M_MemberCore As [Decimal]
    ''' <summary>
    ''' An Integer code, with no range check; MemberCoreTransfer marks the matching column as a
    ''' hidden foreign key.
    ''' </summary>
    Private M_BI_TransferType As Integer
    Private M_LetterNo As [String]
    ''' <summary>
    ''' The spelling LatterDate is repeated exactly in the column property and its ColEngName, so
    ''' keep them in step when renaming.
    ''' </summary>
    Private M_LatterDate As [String]
    Private M_Comment As [String]
    Private M_Modifier As Integer
    Private M_ModifiedDate As [String]
    Private M_Creator As Integer
    Private M_CreatedDate As [String]
    ''' <summary>
    ''' Province and city are each kept as a From/End pair of Integer codes, one for the origin and
    ''' one for the destination of the transfer.
    ''' </summary>
    Private M_BI_ProvinceFrom As Integer
    Private M_BI_ProvinceEnd As Integer
    Private M_BI_CityFrom As Integer
    Private M_BI_CityEnd As Integer
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Property ID() As [Decimal]
        Get
            Return M_ID
        End Get
        Set(ByVal value As [Decimal])
            M_ID = value
        End Set
    End Property
    Public Property MemberCore() As [Decimal]
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As [Decimal])
            M_MemberCore = value
        End Set
    End Property
    Public Property BI_TransferType() As Integer
        Get
            Return M_BI_TransferType
        End Get
        Set(ByVal value As Integer)
            M_BI_TransferType = value
        End Set
    End Property
    Public Property LetterNo() As [String]
        Get
            Return M_LetterNo
        End Get
        Set(ByVal value As [String])
            M_LetterNo = value
        End Set
    End Property
    Public Property LatterDate() As [String]
        Get
            Return M_LatterDate
        End Get
        Set(ByVal value As [String])
            M_LatterDate = value
        End Set
    End Property
    Public Property Comment() As [String]
        Get
            Return M_Comment
        End Get
        Set(ByVal value As [String])
            M_Comment = value
        End Set
    End Property
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As [String]
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As [String])
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As [String]
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As [String])
            M_CreatedDate = value
        End Set
    End Property
    Public Property BI_ProvinceFrom() As Integer
        Get
            Return M_BI_ProvinceFrom
        End Get
        Set(ByVal value As Integer)
            M_BI_ProvinceFrom = value
        End Set
    End Property
    Public Property BI_ProvinceEnd() As Integer
        Get
            Return M_BI_ProvinceEnd
        End Get
        Set(ByVal value As Integer)
            M_BI_ProvinceEnd = value
        End Set
    End Property
    Public Property BI_CityFrom() As Integer
        Get
            Return M_BI_CityFrom
        End Get
        Set(ByVal value As Integer)
            M_BI_CityFrom = value
        End Set
    End Property
    Public Property BI_CityEnd() As Integer
        Get
            Return M_BI_CityEnd
        End Get
        Set(ByVal value As Integer)
            M_BI_CityEnd = value
        End Set
    End Property
End Class

''' <summary>
''' Column metadata for the transfer table, built on BaseDataInfo; it exposes one ClsColumn per
''' entity field.
''' </summary>
Public Class MemberCoreTransfer
    Inherits BaseDataInfo

    ''' <summary>
    ''' All fourteen column objects are constructed up front, so the constructor's With blocks never
    ''' act on Nothing.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_MemberCore As ClsColumn = New ClsColumn
    Private M_BI_TransferType As ClsColumn = New ClsColumn
    Private M_LetterNo As ClsColumn = New ClsColumn
    Private M_LatterDate As ClsColumn = New ClsColumn
    Private M_Comment As ClsColumn = New ClsColumn
    Private M_Modifier As ClsColumn = New ClsColumn
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    Private M_Creator As ClsColumn = New ClsColumn
    Private M_CreatedDate As ClsColumn = New ClsColumn
    Private M_BI_ProvinceFrom As ClsColumn = New ClsColumn
    Private M_BI_ProvinceEnd As ClsColumn = New ClsColumn
    Private M_BI_CityFrom As ClsColumn = New ClsColumn
    Private M_BI_CityEnd As ClsColumn = New ClsColumn

    Public Property ID() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_ID = input
        End Set
        Get
            Return M_ID
        End Get
    End Property
    Public Property MemberCore() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_MemberCore = input
        End Set
        Get
            Return M_MemberCore
        End Get
    End Property
    ''' <summary>
    ''' Assigning a new ClsColumn discards the configured one; the replacement starts with whatever
    ''' ClsColumn sets by default.
    ''' </summary>
    Public Property BI_TransferType() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_BI_TransferType = input
        End Set
        Get
            Return M_BI_TransferType
        End Get
    End Property
    Public Property LetterNo() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_LetterNo = input
        End Set
        Get
            Return M_LetterNo
        End Get
    End Property
    Public Property LatterDate() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_LatterDate = input
        End Set
        Get
            Return M_LatterDate
        End Get
    End Property
    Public Property Comment() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_Comment = input
        End Set
        Get
            Return M_Comment
        End Get
    End Property
    Public Property Modifier() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_Modifier = input
        End Set
        Get
            Return M_Modifier
        End Get
    End Property
    Public Property ModifiedDate() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_ModifiedDate = input
        End Set
        Get
            Return M_ModifiedDate
        End Get
    End Property
    Public Property Creator() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_Creator = input
        End Set
        Get
            Return M_Creator
        End Get
    End Property
    Public Property CreatedDate() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_CreatedDate = input
        End Set
        Get
            Return M_CreatedDate
        End Get
    End Property
    Public Property BI_ProvinceFrom() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_BI_ProvinceFrom = input
        End Set
        Get
            Return M_BI_ProvinceFrom
        End Get
    End Property
    Public Property BI_ProvinceEnd() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_BI_ProvinceEnd = input
        End Set
        Get
            Return M_BI_ProvinceEnd
        End Get
    End Property
    Public Property BI_CityFrom() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_BI_CityFrom = input
        End Set
        Get
            Return M_BI_CityFrom
        End Get
    End Property
    Public Property BI_CityEnd() As ClsColumn
        Set(ByVal input As ClsColumn)
            M_BI_CityEnd = input
        End Set
        Get
            Return M_BI_CityEnd
        End Get
    End Property
    ''' <summary>
    ''' Sets names, visibility, type tags and foreign-key flags; no ShowInGrid is set here except by
    ''' SetSetting for ID.
    ''' </summary>
    Public Sub New()

        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Hidden foreign-key column labelled with its English name, the same as in
        ' MemberCoreValidation.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Hidden foreign key, tagged numeric to match the Integer field in the entity.
        With Me.BI_TransferType
            .ColEngName = "BI_TransferType"
            .ColFrsName = "BI_TransferType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' LetterNo, LatterDate and Comment are the visible text columns, all tagged string.
        With Me.LetterNo
            .ColEngName = "LetterNo"
            .ColFrsName = "LetterNo"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.LatterDate
            .ColEngName = "LatterDate"
            .ColFrsName = "LatterDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Comment
            .ColEngName = "Comment"
            .ColFrsName = "Comment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The four From/End location columns are hidden foreign keys tagged numeric, matching the
        ' Integer fields in MemberCoreTransferEntity.
        With Me.BI_ProvinceFrom
            .ColEngName = "BI_ProvinceFrom"
            .ColFrsName = "BI_ProvinceFrom"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_ProvinceEnd
            .ColEngName = "BI_ProvinceEnd"
            .ColFrsName = "BI_ProvinceEnd"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_CityFrom
            .ColEngName = "BI_CityFrom"
            .ColFrsName = "BI_CityFrom"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_CityEnd
            .ColEngName = "BI_CityEnd"
            .ColFrsName = "BI_CityEnd"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Must stay after the With blocks so that ID ends visible rather than hidden.
        Call SetSetting()
    End Sub
    ''' <summary>
    ''' Per-table overrides applied after the defaults; here only ID is changed, kept visible but
    ''' left out of the grid.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

End Class

#End Region
