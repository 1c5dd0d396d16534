' Describes database columns for member missions, insurance and licenses in two forms: four
' classes derived from BaseDataInfo and three plain entity classes. Each BaseDataInfo class holds
' one ClsColumn per column, and its constructor sets that descriptor's table name, label,
' visibility, type flag and foreign-key flag. Each entity class holds one typed value per column
' and a TbName that defaults to a dbo table name. In every descriptor class, the constructor calls
' SetSetting as its last step, so SetSetting's ID settings override the values set in the
' constructor's ID block.
Imports System
Imports System.Data.SqlClient

#Region "MemberCoreInMissionDetail"
''' <summary>
''' Column metadata for mission detail rows: an ID, foreign keys to a mission-info row and lookup
''' columns, a coordinate pair and a free-text comment. There is no entity class for this table in
''' this file, so values for it are not carried by a typed holder here.
''' </summary>
Public Class MemberCoreInMissionDetail
    Inherits BaseDataInfo

#Region "Properties"

    ''' <summary>
    ''' Each descriptor field is created with New at declaration, so the constructor's With blocks
    ''' can set properties on it without a null check. Dim at class level makes the field private,
    ''' the same as the Private fields below.
    ''' </summary>
    Dim M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            ' Assigning through a setter swaps in the caller's ClsColumn as a whole. The settings
            ' made in the constructor are not copied to it, so the new instance keeps only what
            ' the caller gave it.
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' This property has the same name as the MemberCoreInMissionInfo class further down, but it
    ''' holds only a ClsColumn. The constructor marks it as a numeric foreign key, which links a
    ''' detail row to its mission-info row.
    ''' </summary>
    Dim M_MemberCoreInMissionInfo As New ClsColumn
    Public Property MemberCoreInMissionInfo() As ClsColumn
        Get
            Return M_MemberCoreInMissionInfo
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreInMissionInfo = value
        End Set
    End Property

    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
        End Set
    End Property

    Private M_MW_MissionStatuse As New ClsColumn
    Public Property MW_MissionStatuse() As ClsColumn
        Get
            Return M_MW_MissionStatuse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MissionStatuse = value
        End Set
    End Property

    Private M_BI_MissionType As New ClsColumn
    Public Property BI_MissionType() As ClsColumn
        Get
            Return M_BI_MissionType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_MissionType = value
        End Set
    End Property

    Private M_ProjectNID As New ClsColumn
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property

    ''' <summary>
    ''' Lat and Lon are the only numeric columns in this class that the constructor sets to visible.
    ''' Lat, Lon and MemberComment are the three columns it leaves visible. All the key and lookup
    ''' columns stay hidden.
    ''' </summary>
    Private M_Lat As New ClsColumn
    Public Property Lat() As ClsColumn
        Get
            Return M_Lat
        End Get
        Set(ByVal value As ClsColumn)
            M_Lat = value
        End Set
    End Property

    Private M_Lon As New ClsColumn
    Public Property Lon() As ClsColumn
        Get
            Return M_Lon
        End Get
        Set(ByVal value As ClsColumn)
            M_Lon = value
        End Set
    End Property

    Private M_MemberComment As New ClsColumn
    Public Property MemberComment() As ClsColumn
        Get
            Return M_MemberComment
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberComment = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The constructor fills each descriptor in declaration order: ColEngName is the database
    ''' column name, ColFrsName is the display label, and DefineType is "numeric" or "string". In
    ''' this class, only Lat and Lon get a label that differs from the column name.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This False does not last. SetSetting runs at the end of the constructor and sets
            ' ID.Visible back to True.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MemberCoreInMissionInfo
            .ColEngName = "MemberCoreInMissionInfo"
            .ColFrsName = "MemberCoreInMissionInfo"
            .Visible = False
            .DefineType = "numeric"
            ' Five columns here are flagged as foreign keys: MemberCoreInMissionInfo,
            ' MW_MemberCourse, MW_MissionStatuse, BI_MissionType and ProjectNID. ID, Lat, Lon and
            ' MemberComment are not.
            .IsForignKey = True
        End With

        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "MW_MemberCourse"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_MissionStatuse
            .ColEngName = "MW_MissionStatuse"
            .ColFrsName = "MW_MissionStatuse"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With BI_MissionType
            .ColEngName = "BI_MissionType"
            .ColFrsName = "BI_MissionType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "ProjectNID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Lat and Lon use non-Latin display labels, while their ColEngName stays the plain column
        ' name. Code that builds SQL should use ColEngName, not the label.
        With Lat
            .ColEngName = "Lat"
            .ColFrsName = "عرض جغرافیایی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Lon
            .ColEngName = "Lon"
            .ColFrsName = "طول جغرافیایی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' MemberComment is the only column in this class typed "string". Every other descriptor
        ' here is "numeric".
        With MemberComment
            .ColEngName = "MemberComment"
            .ColFrsName = "MemberComment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' SetSetting must stay the last call. If the With blocks ran after it, ID would go back to
        ' Visible=False.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Final ID state after construction: Visible=True and ShowInGrid=False, whatever the ID With
    ''' block set before. For example, the ID block sets Visible=False, then this method makes it
    ''' True. The same three-line method appears in every descriptor class in this file.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class

#End Region

#Region "MemberCoreInMissionInfoEntity"
''' <summary>
''' Typed value holder for one row of dbo.MemberCoreInMissionInfo. The property names match the
''' ColEngName values of the MemberCoreInMissionInfo descriptor class, except Description and
''' MissionCode, which this holder does not have.
''' </summary>
Public Class MemberCoreInMissionInfoEntity
    ''' <summary>
    ''' The table name defaults to the schema-qualified name and can be changed through TbName.
    ''' Nothing in this class reads it.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreInMissionInfo"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property


#Region "Properties"
    ''' <summary>
    ''' Keys and references are Decimal here, matching the "numeric" DefineType of the descriptors.
    ''' An unset ID reads as 0, not as Nothing.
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

    Private M_MemberCoreMission As Decimal
    Public Property MemberCoreMission() As Decimal
        Get
            Return M_MemberCoreMission
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreMission = value
        End Set
    End Property

    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

    ''' <summary>
    ''' Dates are kept as strings, not DateTime. Unset date fields stay Nothing, so callers must
    ''' handle both Nothing and empty text.
    ''' </summary>
    Private M_FromDate As String
    Public Property FromDate() As String
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As String)
            M_FromDate = value
        End Set
    End Property

    Private M_EndDate As String
    Public Property EndDate() As String
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As String)
            M_EndDate = value
        End Set
    End Property

    Private M_MissionComment As String
    Public Property MissionComment() As String
        Get
            Return M_MissionComment
        End Get
        Set(ByVal value As String)
            M_MissionComment = value
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are Integer, while the row and member references are Decimal. Values
    ''' copied between the two kinds must fit in Integer range.
    ''' </summary>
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

#End Region
End Class

#End Region

#Region "MemberCoreInMissionInfo"
''' <summary>
''' Column metadata for dbo.MemberCoreInMissionInfo. Unlike MemberCoreInMissionDetail, most of its
''' columns set ShowInGrid explicitly, and MissionCode and Description are described here but have
''' no property in the entity class.
''' </summary>
Public Class MemberCoreInMissionInfo
    Inherits BaseDataInfo
    ''' <summary>
    ''' As in the other descriptor classes, fields start as new ClsColumn instances, so reading any
    ''' property before or after construction returns a non-null descriptor.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Private M_MemberCoreMission As New ClsColumn
    Public Property MemberCoreMission() As ClsColumn
        Get
            Return M_MemberCoreMission
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreMission = value
        End Set
    End Property

    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property

    Private M_MissionCode As New ClsColumn
    Public Property MissionCode() As ClsColumn
        Get
            Return M_MissionCode
        End Get
        Set(ByVal value As ClsColumn)
            M_MissionCode = value
        End Set
    End Property

    Private M_MemberCore As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property

    Private M_FromDate As New ClsColumn
    Public Property FromDate() As ClsColumn
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As ClsColumn)
            M_FromDate = value
        End Set
    End Property

    Private M_EndDate As New ClsColumn
    Public Property EndDate() As ClsColumn
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EndDate = value
        End Set
    End Property

    Private M_MissionComment As New ClsColumn
    Public Property MissionComment() As ClsColumn
        Get
            Return M_MissionComment
        End Get
        Set(ByVal value As ClsColumn)
            M_MissionComment = value
        End Set
    End Property

    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' The With blocks do not follow property declaration order. MissionCode and Description are
    ''' set before MemberCoreMission, but each block touches only its own descriptor, so the order
    ''' has no effect on the result.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' MissionCode is numeric, visible and shown in the grid, and it is not a foreign key.
        With MissionCode
            .ColEngName = "MissionCode"
            .ColFrsName = "کدماموریت"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Description, MemberCoreMission and MemberCore all use the same ColFrsName label. Only
        ' MemberCore is visible, so this label appears once on screen. Description is typed
        ' "numeric" here, while in MemberCoreLicense it is "string".
        With Description
            .ColEngName = "Description"
            .ColFrsName = "مامور"
            .Visible = False
            .ShowInGrid=False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MemberCoreMission
            .ColEngName = "MemberCoreMission"
            .ColFrsName = "مامور"
            .Visible = False
            .ShowInGrid=False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Visible is assigned True twice in this block, so the final state is Visible=True and
        ' ShowInGrid=True. MemberCore is the only foreign key among the mission columns apart from
        ' Creator.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "مامور"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .Visible = True
            .ShowInGrid=True
        End With

        With FromDate
            .ColEngName = "FromDate"
            .ColFrsName = "ازتاریخ"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EndDate
            .ColEngName = "EndDate"
            .ColFrsName = "تاتاریخ"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MissionComment
            .ColEngName = "MissionComment"
            .ColFrsName = "شرح ماموریت"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Modifier and ModifiedDate set Visible but not ShowInGrid, so their grid setting is
        ' whatever ClsColumn or BaseDataInfo leaves by default. CreatedDate and Creator set
        ' ShowInGrid to True explicitly.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Creator is flagged as a foreign key in this class and in MemberCoreInsurance, but not in
        ' MemberCoreLicense. Code that resolves foreign-key columns will treat the creator column
        ' differently per table.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Runs after all descriptors are set, for the same reason as in MemberCoreInMissionDetail.
        SetSetting()
    End Sub

    ''' <summary>
    ''' ID ends with Visible=True and ShowInGrid=False.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
#End Region

#Region "MemberCoreInsuranceEntity"
''' <summary>
''' Typed value holder for one row of dbo.MemberCoreInsurance. Its property names match the
''' ColEngName values of the MemberCoreInsurance descriptor class one for one.
''' </summary>
Public Class MemberCoreInsuranceEntity
    Private M_TbName As String = "dbo.MemberCoreInsurance"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

    Private M_MemberCoreSpecialization As Decimal
    Public Property MemberCoreSpecialization() As Decimal
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreSpecialization = value
        End Set
    End Property

    ''' <summary>
    ''' The MW_ lookup references are Short here, while the descriptors only say "numeric". A value
    ''' outside Short range, above 32767, cannot be stored in these properties.
    ''' </summary>
    Private M_MW_MemberCourse As Short
    Public Property MW_MemberCourse() As Short
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As Short)
            M_MW_MemberCourse = value
        End Set
    End Property

    Private M_MW_MemberTask As Short
    Public Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As Short)
            M_MW_MemberTask = value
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

    ''' <summary>
    ''' MW_Validation is also Short, and the descriptor class marks it as a foreign key.
    ''' </summary>
    Private M_MW_Validation As Short
    Public Property MW_Validation() As Short
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As Short)
            M_MW_Validation = value
        End Set
    End Property

End Class

#End Region

#Region "MemberCoreInsurance"
''' <summary>
''' Column metadata for dbo.MemberCoreInsurance. Four of its columns are visible foreign keys, shown
''' in the grid: MemberCore, MW_MemberCourse, MW_MemberTask and MW_Validation.
''' MemberCoreSpecialization is a hidden foreign key.
''' </summary>
Public Class MemberCoreInsurance
    Inherits BaseDataInfo

    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Private M_MemberCore As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property

    Private M_MemberCoreSpecialization As New ClsColumn
    Public Property MemberCoreSpecialization() As ClsColumn
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreSpecialization = value
        End Set
    End Property

    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
        End Set
    End Property

    Private M_MW_MemberTask As New ClsColumn
    Public Property MW_MemberTask() As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberTask = value
        End Set
    End Property

    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    Private M_MW_Validation As New ClsColumn
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property

    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' MemberCore is the visible member reference here, with a label different from the bare
        ' column name used in MemberCoreInMissionDetail.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' MemberCoreSpecialization is a foreign key but hidden both in forms and in the grid, so a
        ' value for it must be supplied by code, not by the user.
        With MemberCoreSpecialization
            .ColEngName = "MemberCoreSpecialization"
            .ColFrsName = "MemberCoreSpecialization"
            .Visible = False
            .ShowInGrid=False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' MW_Validation is declared last and configured last. It is visible, shown in the grid and
        ' a foreign key, like the other MW_ columns in this class.
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid=True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' SetSetting again runs last, so ID ends with Visible=True and ShowInGrid=False.
        SetSetting()
    End Sub

    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
#End Region

#Region "MemberCoreLicenseEntity"
''' <summary>
''' Typed value holder for one row of dbo.MemberCoreLicense. It has every column of the
''' MemberCoreLicense descriptor class except PassDate, which the descriptor computes in SQL.
''' </summary>
Public Class MemberCoreLicenseEntity
    Private M_TbName As String = "dbo.MemberCoreLicense"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

#Region "Properties"
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property

    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

    Private M_IssuingDate As String
    Public Property IssuingDate() As String
        Get
            Return M_IssuingDate
        End Get
        Set(ByVal value As String)
            M_IssuingDate = value
        End Set
    End Property

    Private M_ConfirmDate As String
    Public Property ConfirmDate() As String
        Get
            Return M_ConfirmDate
        End Get
        Set(ByVal value As String)
            M_ConfirmDate = value
        End Set
    End Property

    Private M_ExpireDate As String
    Public Property ExpireDate() As String
        Get
            Return M_ExpireDate
        End Get
        Set(ByVal value As String)
            M_ExpireDate = value
        End Set
    End Property

    ''' <summary>
    ''' BI_LicenseType, BI_Province and BI_ProvinceActivity are Integer references here, while the
    ''' member reference MemberCore is Decimal.
    ''' </summary>
    Private M_BI_LicenseType As Integer
    Public Property BI_LicenseType() As Integer
        Get
            Return M_BI_LicenseType
        End Get
        Set(ByVal value As Integer)
            M_BI_LicenseType = value
        End Set
    End Property

    Private M_LicenseNO As String
    Public Property LicenseNO() As String
        Get
            Return M_LicenseNO
        End Get
        Set(ByVal value As String)
            M_LicenseNO = value
        End Set
    End Property

    Private M_TaskCountLicense As Integer
    Public Property TaskCountLicense() As Integer
        Get
            Return M_TaskCountLicense
        End Get
        Set(ByVal value As Integer)
            M_TaskCountLicense = value
        End Set
    End Property

    Private M_BI_Province As Integer
    Public Property BI_Province() As Integer
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As Integer)
            M_BI_Province = value
        End Set
    End Property

    Private M_BI_ProvinceActivity As Integer
    Public Property BI_ProvinceActivity() As Integer
        Get
            Return M_BI_ProvinceActivity
        End Get
        Set(ByVal value As Integer)
            M_BI_ProvinceActivity = value
        End Set
    End Property

    ''' <summary>
    ''' PercentCapacity is Decimal, so fractional values are kept, unlike the Integer
    ''' TaskCountLicense.
    ''' </summary>
    Private M_PercentCapacity As Decimal
    Public Property PercentCapacity() As Decimal
        Get
            Return M_PercentCapacity
        End Get
        Set(ByVal value As Decimal)
            M_PercentCapacity = value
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

    ''' <summary>
    ''' EconemicNo is spelled this way in both classes and in its ColEngName. Renaming it in one
    ''' place would break the match between the entity property and the column name.
    ''' </summary>
    Private M_EconemicNo As String
    Public Property EconemicNo() As String
        Get
            Return M_EconemicNo
        End Get
        Set(ByVal value As String)
            M_EconemicNo = value
        End Set
    End Property

#End Region
End Class

#End Region

#Region "MemberCoreLicense"
''' <summary>
''' Column metadata for dbo.MemberCoreLicense. Unlike the other descriptor classes, it sets
''' ReportVisible on some columns, and it has one computed column, PassDate, whose ColEngName is a
''' SQL expression instead of a column name.
''' </summary>
Public Class MemberCoreLicense
    Inherits BaseDataInfo

#Region "Properties"
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property

    Private M_MemberCore As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property

    Private M_IssuingDate As New ClsColumn
    Public Property IssuingDate() As ClsColumn
        Get
            Return M_IssuingDate
        End Get
        Set(ByVal value As ClsColumn)
            M_IssuingDate = value
        End Set
    End Property

    Private M_ConfirmDate As New ClsColumn
    Public Property ConfirmDate() As ClsColumn
        Get
            Return M_ConfirmDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ConfirmDate = value
        End Set
    End Property

    Private M_ExpireDate As New ClsColumn
    Public Property ExpireDate() As ClsColumn
        Get
            Return M_ExpireDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ExpireDate = value
        End Set
    End Property

    ''' <summary>
    ''' PassDate is the only descriptor in this file without a matching database column. Its value
    ''' comes from the formula set in the constructor.
    ''' </summary>
    Private M_PassDate As New ClsColumn
    Public Property PassDate() As ClsColumn
        Get
            Return M_PassDate
        End Get
        Set(ByVal value As ClsColumn)
            M_PassDate = value
        End Set
    End Property

    Private M_BI_LicenseType As New ClsColumn
    Public Property BI_LicenseType() As ClsColumn
        Get
            Return M_BI_LicenseType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_LicenseType = value
        End Set
    End Property

    Private M_LicenseNO As New ClsColumn
    Public Property LicenseNO() As ClsColumn
        Get
            Return M_LicenseNO
        End Get
        Set(ByVal value As ClsColumn)
            M_LicenseNO = value
        End Set
    End Property

    Private M_TaskCountLicense As New ClsColumn
    Public Property TaskCountLicense() As ClsColumn
        Get
            Return M_TaskCountLicense
        End Get
        Set(ByVal value As ClsColumn)
            M_TaskCountLicense = value
        End Set
    End Property

    Private M_BI_Province As New ClsColumn
    Public Property BI_Province() As ClsColumn
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_Province = value
        End Set
    End Property

    Private M_BI_ProvinceActivity As New ClsColumn
    Public Property BI_ProvinceActivity() As ClsColumn
        Get
            Return M_BI_ProvinceActivity
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ProvinceActivity = value
        End Set
    End Property

    Private M_PercentCapacity As New ClsColumn
    Public Property PercentCapacity() As ClsColumn
        Get
            Return M_PercentCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_PercentCapacity = value
        End Set
    End Property

    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    Private M_EconemicNo As New ClsColumn
    Public Property EconemicNo() As ClsColumn
        Get
            Return M_EconemicNo
        End Get
        Set(ByVal value As ClsColumn)
            M_EconemicNo = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' ID, Description, MemberCore and the date columns are configured first. PassDate comes right
    ''' after the three license dates because its formula reads IssuingDate.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Description is the visible, grid-shown name column for a license, but
        ' ReportVisible=False keeps it out of reports.
        With Description
            .ColEngName = "Description"
            .ColFrsName = "نام/عنوان"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ReportVisible = False
        End With

        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
            ' MemberCore is hidden and kept out of reports, so the owning member is set by code,
            ' not chosen on screen.
            .ReportVisible = False
        End With

        With IssuingDate
            .ColEngName = "IssuingDate"
            .ColFrsName = "تاریخ صدورپروانه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ConfirmDate
            .ColEngName = "ConfirmDate"
            .ColFrsName = "تاریخ تمدیدپروانه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ExpireDate
            .ColEngName = "ExpireDate"
            .ColFrsName = "تاریخ اعتبارپروانه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Computed column: AlisName is the output name, ColEngName carries the expression, and
        ' Is_Formula=True marks it as such. This is the only block in the file that sets AlisName
        ' or Is_Formula.
        With PassDate
            .AlisName = "PassDate"
            ' ISNULL turns a NULL IssuingDate into an empty string, so both NULL and empty give 0.
            ' Otherwise the result is dbo.DelayCalcInMonth applied to IssuingDate and to the
            ' current server date passed through dbo.GetPersianDate. For example, IssuingDate NULL
            ' gives ISNULL('')<>'' as false and yields 0. Any non-empty IssuingDate is handed to
            ' the function as is.
            .ColEngName = "Case when ISNULL(IssuingDate,'')<>'' then dbo.DelayCalcInMonth(IssuingDate,dbo.GetPersianDate(GETDATE())) else 0 end"
            .ColFrsName = "گذشت از  صدور"
            .Visible = True
            .Is_Formula = True
            ' ReportVisible=True puts the computed value in reports, while the three columns above
            ' it have ReportVisible turned off.
            .ReportVisible = True
            ' DefineType is "string" even though the else branch returns the number 0. Any code
            ' that formats by DefineType will treat the result as text.
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' BI_LicenseType is a hidden foreign key that is also kept out of reports, so its value is
        ' not shown in either place.
        With BI_LicenseType
            .ColEngName = "BI_LicenseType"
            .ColFrsName = "تسهیلات"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
            .ReportVisible = False
        End With

        With LicenseNO
            .ColEngName = "LicenseNO"
            .ColFrsName = "شماره پروانه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' TaskCountLicense and PercentCapacity are visible numeric values, not foreign keys. They
        ' are typed Integer and Decimal in the entity class.
        With TaskCountLicense
            .ColEngName = "TaskCountLicense"
            .ColFrsName = "تعداد کار"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' Both province references are hidden foreign keys. Unlike BI_LicenseType, they do not set
        ' ReportVisible.
        With BI_Province
            .ColEngName = "BI_Province"
            .ColFrsName = "استان صدور پروانه"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With BI_ProvinceActivity
            .ColEngName = "BI_ProvinceActivity"
            .ColFrsName = "استان فعالیت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With PercentCapacity
            .ColEngName = "PercentCapacity"
            .ColFrsName = "درصدظرفیت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Here Creator is not a foreign key and sets no ShowInGrid, unlike the Creator column of
        ' the mission-info and insurance classes.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' EconemicNo is hidden in forms, in the grid and in reports, so it is carried through the
        ' entity class without being displayed.
        With EconemicNo
            .ColEngName = "EconemicNo"
            .ColFrsName = "کداقتصادی پروانه"
            .Visible = False
            .ShowInGrid = False
            .ReportVisible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' SetSetting must stay after all With blocks, or the ID block's Visible=False would become
        ' the final value.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Leaves ID with Visible=True and ShowInGrid=False, the same final ID state as in the other
    ''' three descriptor classes.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
#End Region
