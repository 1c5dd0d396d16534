''' <summary>
''' Describes the columns of one record as ClsColumn metadata objects, one per field, on a
''' BaseDataInfo subclass. Each property wraps a ClsColumn that is created along with the object.
''' The constructor gives each column its English name, its Persian label, its visibility, its grid
''' display, its value type and its foreign-key flag. After that it calls SetSetting, which has the
''' last word on the ID column. A caller reads the configured objects through the properties. A
''' setter swaps in a whole new ClsColumn, and the settings made in New do not pass to it.
''' </summary>
Public Class BI_RuleMultiMemberForNID
    Inherits BaseDataInfo


#Region "properties"


#Region "ID"

    ''' <summary>
    ''' Every M_ field is created with New ClsColumn before the constructor body runs. Each With
    ''' block in New therefore configures an existing object instead of failing on Nothing.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The getter returns the stored object itself. A change made through With ID, or by any
    ''' caller, lands on the same ClsColumn that later reads see.
    ''' </summary>
    Public Overloads Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' FromMetraj and ToMetraj are two separate numeric columns. Nothing in this class checks that
    ''' one is less than or equal to the other.
    ''' </summary>
    Private M_FromMetraj As New ClsColumn
    Public Property FromMetraj() As ClsColumn
        Get
            Return M_FromMetraj
        End Get
        Set(ByVal Value As ClsColumn)
            M_FromMetraj = Value
        End Set
    End Property
    Private M_ProjectNID As New ClsColumn
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectNID = Value
        End Set
    End Property
    Private M_ToMetraj As New ClsColumn
    Public Property ToMetraj() As ClsColumn
        Get
            Return M_ToMetraj
        End Get
        Set(ByVal Value As ClsColumn)
            M_ToMetraj = Value
        End Set
    End Property
    Private M_CountMember As New ClsColumn
    Public Property CountMember() As ClsColumn
        Get
            Return M_CountMember
        End Get
        Set(ByVal Value As ClsColumn)
            M_CountMember = Value
        End Set
    End Property
    Private M_ESICourseDate As New ClsColumn
    Public Property ESICourseDate() As ClsColumn
        Get
            Return M_ESICourseDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ESICourseDate = Value
        End Set
    End Property
    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As ClsColumn)
            M_Creator = Value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property
    Private M_MW_Validation As New ClsColumn
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_Validation = Value
        End Set
    End Property
    Private M_UnValidInfo As New ClsColumn
    Public Property UnValidInfo() As ClsColumn
        Get
            Return M_UnValidInfo
        End Get
        Set(ByVal Value As ClsColumn)
            M_UnValidInfo = Value
        End Set
    End Property
    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_MemberCourse = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Each With block reads its property once and edits that one object. The order of the blocks
    ''' matters only for ID, because SetSetting writes to ID again at the end.
    ''' </summary>
    Public Sub New()
        ' init
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This False does not last. SetSetting runs after every With block, so the ID column
            ' ends up with Visible True and ShowInGrid False.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With FromMetraj
            .ColEngName = "FromMetraj"
            .ColFrsName = "ازمتراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ToMetraj
            .ColEngName = "ToMetraj"
            .ColFrsName = "تا متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' ProjectNID is one of four columns flagged IsForignKey True here, with ESICourseDate,
        ' MW_Validation and MW_MemberCourse. All four are "numeric".
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True

        End With
        With CountMember
            .ColEngName = "CountMember"
            .ColFrsName = "تعدادناظر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ESICourseDate
            .ColEngName = "ESICourseDate"
            .ColFrsName = "دوره کاری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Modifier, ModifiedDate, Creator and CreatedDate set Visible but never ShowInGrid. Their
        ' grid flag keeps whatever value a new ClsColumn starts with.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' DefineType takes one of two strings in this class, "numeric" or "string". The two date
        ' columns use "string", so they are described as text and not as a date type.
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
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' UnValidInfo is the only "string" column here that is also shown in the grid. The other
        ' text columns are the two date columns, which get no ShowInGrid value.
        With UnValidInfo
            .ColEngName = "UnValidInfo"
            .ColFrsName = "اطلاعات نامعتبر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' This call must stay after the With blocks. It is the last write to ID, and calling it
        ' first would let the With ID block reset Visible to False.
        Call SetSetting()
    End Sub

    ''' <summary>
    ''' Final adjustment to the ID column. It keeps ID out of the grid but marks it visible,
    ''' overriding the Visible = False from New. Every other column keeps exactly what the
    ''' constructor gave it.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
