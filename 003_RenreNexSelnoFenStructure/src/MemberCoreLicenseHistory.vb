''' <summary>
''' Describes each column of a license-history record as a ClsColumn holding an English name, a
''' display label, visibility flags, a type tag and a foreign-key flag, and exposes each one through
''' a read-write property. The constructor fills every column's metadata through those properties,
''' one With block per column, and then calls SetSetting. Because SetSetting runs last, its
''' assignments to ID override what ID's own block set. The English names and type tags line up with
''' MemberCoreLicenseHistoryEntity: columns tagged "numeric" map to Decimal or Int32 fields there,
''' and columns tagged "string" map to String fields, dates included.
''' </summary>
Public Class MemberCoreLicenseHistory
    Inherits BaseDataInfo
    ''' <summary>
    ''' Every column field starts as its own New ClsColumn. Field initializers run before the
    ''' constructor body, so each With block below works on an existing instance rather than on
    ''' Nothing.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_Description As ClsColumn = New ClsColumn
    Private M_MemberCore As ClsColumn = New ClsColumn
    ''' <summary>
    ''' The three license dates, like ModifiedDate and CreatedDate further down, are tagged "string"
    ''' rather than given a date type, which matches the String fields of the entity class.
    ''' </summary>
    Private M_IssuingDate As ClsColumn = New ClsColumn
    Private M_ConfirmDate As ClsColumn = New ClsColumn
    Private M_ExpireDate As ClsColumn = New ClsColumn
    Private M_BI_LicenseType As ClsColumn = New ClsColumn
    Private M_LicenseNO As ClsColumn = New ClsColumn
    Private M_TaskCountLicense As ClsColumn = New ClsColumn
    Private M_BI_Province As ClsColumn = New ClsColumn
    Private M_BI_ProvinceActivity As ClsColumn = New ClsColumn
    Private M_PercentPercent As ClsColumn = New ClsColumn
    Private M_Modifier As ClsColumn = New ClsColumn
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    Private M_Creator As ClsColumn = New ClsColumn
    Private M_CreatedDate As ClsColumn = New ClsColumn

    ''' <summary>
    ''' Each getter hands out the stored instance itself, so a caller that changes ID.Visible
    ''' through it changes the metadata this object holds. Assigning a new ClsColumn through a
    ''' setter drops everything the constructor put on the old instance.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property
    Public Property IssuingDate() As ClsColumn
        Get
            Return M_IssuingDate
        End Get
        Set(ByVal value As ClsColumn)
            M_IssuingDate = value
        End Set
    End Property
    Public Property ConfirmDate() As ClsColumn
        Get
            Return M_ConfirmDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ConfirmDate = value
        End Set
    End Property
    Public Property ExpireDate() As ClsColumn
        Get
            Return M_ExpireDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ExpireDate = value
        End Set
    End Property
    Public Property BI_LicenseType() As ClsColumn
        Get
            Return M_BI_LicenseType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_LicenseType = value
        End Set
    End Property
    Public Property LicenseNO() As ClsColumn
        Get
            Return M_LicenseNO
        End Get
        Set(ByVal value As ClsColumn)
            M_LicenseNO = value
        End Set
    End Property
    Public Property TaskCountLicense() As ClsColumn
        Get
            Return M_TaskCountLicense
        End Get
        Set(ByVal value As ClsColumn)
            M_TaskCountLicense = value
        End Set
    End Property
    Public Property BI_Province() As ClsColumn
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_Province = value
        End Set
    End Property
    Public Property BI_ProvinceActivity() As ClsColumn
        Get
            Return M_BI_ProvinceActivity
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ProvinceActivity = value
        End Set
    End Property
    Public Property PercentPercent() As ClsColumn
        Get
            Return M_PercentPercent
        End Get
        Set(ByVal value As ClsColumn)
            M_PercentPercent = value
        End Set
    End Property
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Each block gives ColEngName the exact property name, which is also the entity property of
    ''' the same name. ColFrsName repeats that name for every column except Description, which gets
    ''' its own label.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This False does not last: SetSetting runs at the end of the constructor and sets
            ' ID.Visible to True. A constructed object therefore reports Visible True and
            ' ShowInGrid False for ID.
            .Visible = False
            .DefineType = "numeric"
            ' IsForignKey is False for every column of this class, including MemberCore and the
            ' BI_ columns.
            .IsForignKey = False
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            ' This is the only With block in this class that sets ShowInGrid. The other columns
            ' keep whatever ClsColumn starts with, apart from ID, which SetSetting handles.
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With IssuingDate
            .ColEngName = "IssuingDate"
            .ColFrsName = "IssuingDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ConfirmDate
            .ColEngName = "ConfirmDate"
            .ColFrsName = "ConfirmDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ExpireDate
            .ColEngName = "ExpireDate"
            .ColFrsName = "ExpireDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_LicenseType
            .ColEngName = "BI_LicenseType"
            .ColFrsName = "BI_LicenseType"
            .Visible = True
            ' Every numeric column gets the same "numeric" tag, but the entity stores
            ' BI_LicenseType, TaskCountLicense, the two BI_Province columns, Modifier and Creator
            ' as Int32, and ID, MemberCore and PercentPercent as Decimal. The tag alone does not
            ' tell which .NET type a column maps to.
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With LicenseNO
            .ColEngName = "LicenseNO"
            .ColFrsName = "LicenseNO"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With TaskCountLicense
            .ColEngName = "TaskCountLicense"
            .ColFrsName = "TaskCountLicense"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With BI_Province
            .ColEngName = "BI_Province"
            .ColFrsName = "BI_Province"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With BI_ProvinceActivity
            .ColEngName = "BI_ProvinceActivity"
            .ColFrsName = "BI_ProvinceActivity"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With PercentPercent
            .ColEngName = "PercentPercent"
            .ColFrsName = "PercentPercent"
            .Visible = True
            ' PercentPercent is a Decimal in the entity, unlike the Int32 columns around it, so it
            ' can carry fractional values under the same "numeric" tag.
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Modifier and Creator are tagged "numeric" and held as Int32 in the entity, while their
        ' paired ModifiedDate and CreatedDate columns are tagged "string".
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' This call must stay after every With block. It writes ID.ShowInGrid and ID.Visible, and
        ' if it ran earlier, ID's block would set Visible back to False.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Applies the adjustments made after the column-by-column setup. Here it touches only ID and
    ''' leaves the other fifteen columns as the constructor set them.
    ''' </summary>
    Private Sub SetSetting()
        ' Keeps ID out of the grid while still marking it visible.
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
    
End Class
