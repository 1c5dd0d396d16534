''' <summary>
''' Describes the columns of an activity record as ClsColumn metadata on top of BaseDataInfo, with
''' one ClsColumn per column. Each column object is created along with its field, so every property
''' already holds an object when the constructor starts. The constructor then fills in each column's
''' English name, display label, visibility, grid display, type tag and foreign-key flag. Last, it
''' calls SetSetting, which overrides part of the ID column, so code that reads this metadata sees
''' the combined result. Row values for a table of the same name live in
''' OtherMemberCoreActivityEntity; this class holds only column descriptions.
''' </summary>
Public Class OtherMemberCoreActivity
    Inherits BaseDataInfo
    ''' <summary>
    ''' Created together with the field so the constructor can configure ID at once, without a null
    ''' check. Every column field below follows the same pattern.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The setter replaces the whole ClsColumn, and the constructor's configuration is not
    ''' reapplied to the new object. A caller that swaps one in must set ColEngName, Visible and the
    ''' other settings itself.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Foreign-key column that the constructor makes visible but keeps out of the grid. NID, which
    ''' is given the same ColFrsName label, is the one shown in the grid.
    ''' </summary>
    Private M_ProjectNID As New ClsColumn
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectNID = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike ProjectNID, this column is flagged as not being a foreign key.
    ''' OtherMemberCoreActivityEntity has no matching NID property.
    ''' </summary>
    Private M_NID As New ClsColumn
    Public Property NID() As ClsColumn
        Get
            Return M_NID
        End Get
        Set(ByVal Value As ClsColumn)
            M_NID = Value
        End Set
    End Property
    ''' <summary>
    ''' A hidden foreign-key column. Its ShowInGrid is never set in this class, so it keeps whatever
    ''' ClsColumn defaults to.
    ''' </summary>
    Private M_ProjectNIDCopy As New ClsColumn
    Public Property ProjectNIDCopy() As ClsColumn
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectNIDCopy = Value
        End Set
    End Property
    Private M_RefNo As New ClsColumn
    Public Property RefNo() As ClsColumn
        Get
            Return M_RefNo
        End Get
        Set(ByVal Value As ClsColumn)
            M_RefNo = Value
        End Set
    End Property
    ''' <summary>
    ''' Visible, but ShowInGrid is never set, so whether it appears in a grid depends on the
    ''' ClsColumn default. ModifiedDate and CreatedDate are handled the same way.
    ''' </summary>
    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property
    ''' <summary>
    ''' The member column and the MW_ lookup columns that follow are all numeric foreign keys that
    ''' are both visible and shown in the grid.
    ''' </summary>
    Private M_MemberCore As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCore = Value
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
    Private M_MW_MemberDegree As New ClsColumn
    Public Property MW_MemberDegree() As ClsColumn
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_MemberDegree = Value
        End Set
    End Property
    Private M_MW_MemberTask As New ClsColumn
    Public Property MW_MemberTask() As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_MemberTask = Value
        End Set
    End Property
    ''' <summary>
    ''' Capacity and the task coefficient are numeric columns without the foreign-key flag. The
    ''' entity stores them as Integer and Decimal respectively.
    ''' </summary>
    Private M_ProjectCapacity As New ClsColumn
    Public Property ProjectCapacity() As ClsColumn
        Get
            Return M_ProjectCapacity
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectCapacity = Value
        End Set
    End Property
    Private M_ProjectTaskCoff As New ClsColumn
    Public Property ProjectTaskCoff() As ClsColumn
        Get
            Return M_ProjectTaskCoff
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectTaskCoff = Value
        End Set
    End Property
    ''' <summary>
    ''' Date columns in this class carry the type tag "string" rather than a date type, which
    ''' matches the String date properties of the entity class.
    ''' </summary>
    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property
    ''' <summary>
    ''' Creator is flagged as a foreign key and shown in the grid, while Modifier is neither.
    ''' </summary>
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
    ''' <summary>
    ''' A hidden foreign-key column with no grid setting, so it relies on the ClsColumn default for
    ''' ShowInGrid.
    ''' </summary>
    Private M_MemberCoreSpecialization As New ClsColumn
    Public Property MemberCoreSpecialization() As ClsColumn
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCoreSpecialization = Value
        End Set
    End Property
    Private M_MW_Activitystatuse As New ClsColumn
    Public Property MW_Activitystatuse() As ClsColumn
        Get
            Return M_MW_Activitystatuse
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_Activitystatuse = Value
        End Set
    End Property
    Private M_ActivityDate As New ClsColumn
    Public Property ActivityDate() As ClsColumn
        Get
            Return M_ActivityDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ActivityDate = Value
        End Set
    End Property
    ''' <summary>
    ''' OtherMemberCoreActivityEntity has no FreeDate property, so values for this column cannot
    ''' travel through that entity.
    ''' </summary>
    Private M_FreeDate As New ClsColumn
    Public Property FreeDate() As ClsColumn
        Get
            Return M_FreeDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_FreeDate = Value
        End Set
    End Property
    ''' <summary>
    ''' Configures every column in declaration order, then calls SetSetting at the very end. Because
    ''' SetSetting writes to ID after the ID With block has run, its values replace the ones set
    ''' there.
    ''' </summary>
    Sub New()
        ' ID is set hidden here and gets no grid setting. SetSetting later turns Visible back on
        ' and sets ShowInGrid to False, so ID ends up visible but out of the grid.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' ColEngName matches the property name in every block, so the English name can be used to
        ' find the column's property.
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With NID
            .ColEngName = "NID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ProjectNIDCopy
            .ColEngName = "ProjectNIDCopy"
            .ColFrsName = "ProjectNIDCopy"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With RefNo
            .ColEngName = "RefNo"
            .ColFrsName = "شماره درخواست"
            .Visible = True
            .ShowInGrid = True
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
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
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
        With MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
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
        With ProjectCapacity
            .ColEngName = "ProjectCapacity"
            .ColFrsName = "ظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ProjectTaskCoff
            .ColEngName = "ProjectTaskCoff"
            .ColFrsName = "کار"
            .Visible = True
            .ShowInGrid = True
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
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MemberCoreSpecialization
            .ColEngName = "MemberCoreSpecialization"
            .ColFrsName = "MemberCoreSpecialization"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_Activitystatuse
            .ColEngName = "MW_Activitystatuse"
            .ColFrsName = "وضعیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Both date columns below are visible, shown in the grid and tagged "string", so they are
        ' not typed as dates in this metadata.
        With ActivityDate
            .ColEngName = "ActivityDate"
            .ColFrsName = "تاریخ کسرظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With FreeDate
            .ColEngName = "FreeDate"
            .ColFrsName = "تاریخ آزادسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Must stay after all the With blocks. If it ran earlier, the ID block would set Visible
        ' back to False.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Called only from the constructor and changes only the ID column, leaving it visible but out
    ''' of the grid.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub



End Class
