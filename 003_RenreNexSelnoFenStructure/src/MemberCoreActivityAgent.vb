''' <summary>
''' Describes the columns of another record as ClsColumn metadata, built the same way as
''' MemberCoreActivity. The constructor creates each column, sets its names, flags and type tag in a
''' With block, and then calls SetSetting to adjust ID last. Unlike that class, most visible columns
''' here also set ShowInGrid True, and OwnerFullName uses a dotted ColEngName rooted at ProjectNID
''' instead of a plain column name. MemberCoreActivity appears here as a hidden numeric foreign-key
''' column.
''' </summary>
Public Class MemberCoreActivityAgent
    Inherits BaseDataInfo

    Public Property ID() As ClsColumn
    Public Property MW_Validation() As ClsColumn
    Public Property ProjectNID() As ClsColumn
    Public Property OwnerFullName() As ClsColumn

    Public Property MemberCoreActivity() As ClsColumn
    Public Property MemberCore() As ClsColumn


    Public Property RefCode() As ClsColumn

    Public Property Modifier() As ClsColumn
    Public Property ModifiedDate() As ClsColumn
    Public Property Creator() As ClsColumn
    Public Property CreatedDate() As ClsColumn
    Public Property Comment() As ClsColumn
    Public Property FileUrl() As ClsColumn

    Public Sub New()
        ID = New ClsColumn
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ProjectNID = New ClsColumn
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Sets the same values on the ProjectNID object created just above; the column keeps these
        ' values either way.
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' ColEngName here is "ProjectNID.OwnerFullName", a dotted path that starts with the
        ' ProjectNID foreign-key column. Code reading ColEngName therefore sees a dotted name
        ' here, not the property name. The column itself is a string and not flagged as a foreign
        ' key.
        OwnerFullName = New ClsColumn
        With OwnerFullName
            .ColEngName = "ProjectNID.OwnerFullName"
            .ColFrsName = "نام مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        MW_Validation = New ClsColumn
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        MemberCoreActivity = New ClsColumn
        With MemberCoreActivity
            .ColEngName = "MemberCoreActivity"
            .ColFrsName = "MemberCoreActivity"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        MemberCore = New ClsColumn
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "نماینده مجری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        RefCode = New ClsColumn
        With RefCode
            .ColEngName = "RefCode"
            .ColFrsName = "کدرهگیری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Modifier and ModifiedDate are visible but leave ShowInGrid unset, so whether they reach
        ' the grid depends on the ClsColumn default.
        Modifier = New ClsColumn
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ModifiedDate = New ClsColumn
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Creator is flagged as a foreign key in this class, while Modifier is not.
        Creator = New ClsColumn
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        CreatedDate = New ClsColumn
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        Comment = New ClsColumn
        With Comment
            .ColEngName = "Comment"
            .ColFrsName = "توضیحات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' FileUrl and ID (after SetSetting) are the two columns that are visible yet explicitly
        ' kept out of the grid.
        FileUrl = New ClsColumn
        With FileUrl
            .ColEngName = "FileUrl"
            .ColFrsName = "FileUrl"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Must come after the ID With block, or that block's Visible = False would replace the
        ' True set in SetSetting.
        SetSetting()
    End Sub

    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
