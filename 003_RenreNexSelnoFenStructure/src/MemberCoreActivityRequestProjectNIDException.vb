''' <summary>
''' Describes eight columns (ID, ProjectNID, MW_MemberTask, MW_MemberCourse, Modifier, ModifiedDate,
''' Creator and CreatedDate), each as its own ClsColumn metadata object, in the BaseDataInfo shape.
''' The constructor fills in each column's English name, Persian-script display label, visibility,
''' grid visibility, type string and foreign-key flag. It then calls SetSetting last, so
''' SetSetting's settings for ID replace the ones made earlier.
''' </summary>
Public Class MemberCoreActivityRequestProjectNIDException
    Inherits BaseDataInfo

#Region "Column"
    ''' <summary>
    ''' Each backing field starts with a new ClsColumn, so the constructor can configure it without
    ''' a null check. A setter replaces the whole object, which drops the metadata the constructor
    ''' set unless the new object carries its own.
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
    Private M_ProjectNID As New ClsColumn
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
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
    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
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
#End Region

    ''' <summary>
    ''' Order matters here. The With blocks run first and SetSetting runs last, so ID ends up with
    ''' Visible = True and ShowInGrid = False, not the Visible = False set in its own block.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Modifier and ModifiedDate never set ShowInGrid here, so they keep whatever default
        ' ClsColumn gives that property.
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
            ' Date columns are typed "string" rather than a date type, which matches the String
            ' date properties on the entity classes.
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Creator is the only audit column flagged as a foreign key. Modifier has the same numeric
        ' type but is not flagged.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        SetSetting()

    End Sub

    ''' <summary>
    ''' Runs after every With block and changes only ID: the column stays out of the grid but
    ''' becomes Visible, reversing the Visible = False set in the constructor.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
