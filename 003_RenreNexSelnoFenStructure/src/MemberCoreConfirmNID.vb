''' <summary>
''' Holds one confirmation record in two forms. MemberCoreConfirmNIDEntity carries typed values plus
''' a settable table name. MemberCoreConfirmNID describes the same ten fields as ClsColumn objects
''' configured in its constructor. The two classes line up field for field: where the entity uses
''' Decimal or Integer, the descriptor is tagged numeric, and where it uses String, it is tagged
''' string. Keeping that mapping intact means changing a field's type or name in both classes
''' together.
''' </summary>
Public Class MemberCoreConfirmNIDEntity
    ''' <summary>
    ''' The schema-qualified table name is preset per instance and can be replaced through TbName.
    ''' Replacing it affects only that object, and the descriptor class has no matching member.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreConfirmNID"
    ''' <summary>
    ''' Unassigned Decimal and Integer fields read 0 and unassigned strings read Nothing, which are
    ''' the language defaults. An entity whose ID is 0 therefore looks the same as one whose ID was
    ''' never set.
    ''' </summary>
    Private M_ID As Decimal
    Private M_MemberCore As Decimal
    Private M_ProjectNID As Decimal
    Private M_ConfirmDate As String
    Private M_ConfirmTime As String
    ''' <summary>
    ''' ConfirmUser is a String while Creator and Modifier are Integer, and the descriptor class
    ''' tags them string and numeric to match.
    ''' </summary>
    Private M_ConfirmUser As String
    Private M_CreatedDate As String
    Private M_Modifier As Integer
    Private M_ModifiedDate As String
    Private M_Creator As Integer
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
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNID = value
        End Set
    End Property
    Public Property ConfirmDate() As String
        Get
            Return M_ConfirmDate
        End Get
        Set(ByVal value As String)
            M_ConfirmDate = value
        End Set
    End Property
    Public Property ConfirmTime() As String
        Get
            Return M_ConfirmTime
        End Get
        Set(ByVal value As String)
            M_ConfirmTime = value
        End Set
    End Property
    Public Property ConfirmUser() As String
        Get
            Return M_ConfirmUser
        End Get
        Set(ByVal value As String)
            M_ConfirmUser = value
        End Set
    End Property
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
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
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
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
End Class
''' <summary>
''' Column descriptors for every entity field except TbName. New fills each one, then SetSetting
''' adjusts ID, and a setter that swaps a column drops those settings.
''' </summary>
Public Class MemberCoreConfirmNID
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Private M_MemberCore As New ClsColumn
    Private M_ProjectNID As New ClsColumn
    Private M_ConfirmDate As New ClsColumn
    Private M_ConfirmTime As New ClsColumn
    Private M_ConfirmUser As New ClsColumn
    Private M_CreatedDate As New ClsColumn
    Private M_Modifier As New ClsColumn
    Private M_ModifiedDate As New ClsColumn
    Private M_Creator As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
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
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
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
    Public Property ConfirmTime() As ClsColumn
        Get
            Return M_ConfirmTime
        End Get
        Set(ByVal value As ClsColumn)
            M_ConfirmTime = value
        End Set
    End Property
    Public Property ConfirmUser() As ClsColumn
        Get
            Return M_ConfirmUser
        End Get
        Set(ByVal value As ClsColumn)
            M_ConfirmUser = value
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
    ''' <summary>
    ''' Only MemberCore, ProjectNID, ConfirmDate, ConfirmTime and ConfirmUser receive ShowInGrid =
    ''' True. The last four columns are made visible but have their grid flag left untouched.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' ProjectNID is the second foreign key beside MemberCore. Modifier and Creator are numeric
        ' too, but this class flags them False.
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ConfirmDate
            .ColEngName = "ConfirmDate"
            .ColFrsName = "تاریخ تایید"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ConfirmTime
            .ColEngName = "ConfirmTime"
            .ColFrsName = "زمان تایید"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ConfirmUser
            .ColEngName = "ConfirmUser"
            .ColFrsName = "کاربرتایید"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' From here on the columns set Visible but not ShowInGrid, so that flag stays as the
        ' ClsColumn object had it.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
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
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' This call runs after the With blocks so that its ID values hold. The ID block above sets
        ' Visible to False, and SetSetting turns it back to True.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Applied last in New; it changes only ID, which ends up visible and kept out of the grid.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
