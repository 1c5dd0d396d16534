''' <summary>
''' Describes database tables for a data layer as pairs of classes. An ...Entity class holds one
''' row's typed values plus its schema-qualified table name in TbName. A class of the same base name
''' inheriting BaseDataInfo holds one ClsColumn per field, saying how that column is named,
''' labelled, typed and shown. Each metadata constructor fills its columns with an English name, a
''' display name, Visible, sometimes ShowInGrid, a type tag of "numeric" or "string" and a
''' foreign-key flag, then calls SetSetting last so its ID settings win. Where an Entity sits beside
''' a metadata class, its property names equal the ColEngName values one for one.
''' </summary>
Public Class DisjunctionMemberCoreCapcity
    Inherits BaseDataInfo


    ''' <summary>
    ''' Each property gets its own new ClsColumn, so every With block below configures a distinct
    ''' object and no setting leaks from one column to another.
    ''' </summary>
    Public Property ID As ClsColumn = New ClsColumn()
    Public Property MemberCoreSpecialization As ClsColumn = New ClsColumn()
    Public Property MemberCore As ClsColumn = New ClsColumn()
    Public Property TotalCap As ClsColumn = New ClsColumn()
    Public Property LeftCap As ClsColumn = New ClsColumn()
    Public Property BI_DisjunctionMemberDegree As ClsColumn = New ClsColumn()
    Public Property Modifier As ClsColumn = New ClsColumn()
    Public Property ModifiedDate As ClsColumn = New ClsColumn()
    Public Property Creator As ClsColumn = New ClsColumn()
    Public Property CreatedDate As ClsColumn = New ClsColumn()
    Public Property BI_ValidationComment As ClsColumn = New ClsColumn()
    Public Property MW_Validation As ClsColumn = New ClsColumn()

    ''' <summary>
    ''' Only columns given ShowInGrid = True here are switched on for the grid; columns that never
    ''' set it keep whatever value ClsColumn starts with.
    ''' </summary>
    Public Sub New()
        With ID

            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Hidden through Visible = False and left with its English name as the display label,
        ' unlike the labelled columns that follow.
        With MemberCoreSpecialization

            .ColEngName = "MemberCoreSpecialization"
            .ColFrsName = "MemberCoreSpecialization"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MemberCore

            .ColEngName = "MemberCore"
            .ColFrsName = "نام و نام خانوادگی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' The stored value is a numeric key flagged as foreign, yet its label is a person's
            ' full name, so the label describes the referenced member rather than the raw number.
            .IsForignKey = True
        End With

        With TotalCap

            .ColEngName = "TotalCap"
            .ColFrsName = "ظرفیت کل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' LeftCap is the only column in this class with both Visible and ShowInGrid set explicitly
        ' to False, while TotalCap beside it has both set to True.
        With LeftCap

            .ColEngName = "LeftCap"
            .ColFrsName = "ظرفیت الباقی"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With BI_DisjunctionMemberDegree

            .ColEngName = "BI_DisjunctionMemberDegree"
            .ColFrsName = "پایه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Modifier and ModifiedDate set Visible but never ShowInGrid, so their grid flag is the
        ' ClsColumn default; Creator and CreatedDate below set it to True.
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
            ' Dates are tagged "string" here and held as String in the Entity classes, so they are
            ' handled as text, not as date values.
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Creator

            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' Creator is flagged as a foreign key in this class but not in DisjunctionProjectNID,
            ' so the two classes treat the same kind of column differently.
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

        ' Despite its name, this column holds a numeric foreign key, not free text; its label
        ' reads as the reason for invalidity.
        With BI_ValidationComment

            .ColEngName = "BI_ValidationComment"
            .ColFrsName = "علت نامعتبر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_Validation

            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Runs after every With block, so the ID values it applies are final whatever the ID block
        ' above set.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Leaves the ID column Visible but out of the grid; every metadata class in this file repeats
    ''' this same body.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class

''' <summary>
''' Plain row holder for the disjunction.DisjunctionMemberCoreSand table; each property after TbName
''' mirrors the ClsColumn of the same name in DisjunctionMemberCoreSand.
''' </summary>
Public Class DisjunctionMemberCoreSandEntity

    Property TbName As String = "disjunction.DisjunctionMemberCoreSand"
    Public Property ID As Decimal
    Public Property DisjunctionMemberCoreCapcity As Decimal
    Public Property MemberCore As Decimal
    ''' <summary>
    ''' Date and time are two separate strings rather than one DateTime, matching the two "string"
    ''' columns in the metadata class.
    ''' </summary>
    Public Property SanadDate As String
    Public Property SanadTime As String
    ''' <summary>
    ''' SanadCap is Integer while the key fields are Decimal; the metadata tags both as "numeric",
    ''' so the tag does not tell the widths apart.
    ''' </summary>
    Public Property SanadCap As Integer
    Public Property BI_DisjunctionSanadType As Integer
    Public Property DisjunctionTask As Decimal
    Public Property LetterNo As String
    Public Property LetterDate As String
    Public Property UserComment As String

End Class

''' <summary>
''' Column metadata for the same table: every column reuses its English name as its display label,
''' is Visible and is not flagged as a foreign key.
''' </summary>
Public Class DisjunctionMemberCoreSand
    Inherits BaseDataInfo


    Public Property ID As ClsColumn = New ClsColumn()
    Public Property DisjunctionMemberCoreCapcity As ClsColumn = New ClsColumn()
    Public Property MemberCore As ClsColumn = New ClsColumn()
    Public Property SanadDate As ClsColumn = New ClsColumn()
    Public Property SanadTime As ClsColumn = New ClsColumn()
    Public Property SanadCap As ClsColumn = New ClsColumn()
    Public Property BI_DisjunctionSanadType As ClsColumn = New ClsColumn()
    Public Property DisjunctionTask As ClsColumn = New ClsColumn()
    Public Property LetterNo As ClsColumn = New ClsColumn()
    Public Property LetterDate As ClsColumn = New ClsColumn()
    Public Property UserComment As ClsColumn = New ClsColumn()

    ''' <summary>
    ''' No With block here sets ShowInGrid, so after SetSetting only ID has an explicit grid flag
    ''' (False) and the rest keep the ClsColumn default.
    ''' </summary>
    Public Sub New()
        With ID

            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With DisjunctionMemberCoreCapcity

            .ColEngName = "DisjunctionMemberCoreCapcity"
            .ColFrsName = "DisjunctionMemberCoreCapcity"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MemberCore

            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With SanadDate

            .ColEngName = "SanadDate"
            .ColFrsName = "SanadDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With SanadTime

            .ColEngName = "SanadTime"
            .ColFrsName = "SanadTime"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With SanadCap

            .ColEngName = "SanadCap"
            .ColFrsName = "SanadCap"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With BI_DisjunctionSanadType

            .ColEngName = "BI_DisjunctionSanadType"
            .ColFrsName = "BI_DisjunctionSanadType"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With DisjunctionTask

            .ColEngName = "DisjunctionTask"
            .ColFrsName = "DisjunctionTask"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With LetterNo

            .ColEngName = "LetterNo"
            .ColFrsName = "LetterNo"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With LetterDate

            .ColEngName = "LetterDate"
            .ColFrsName = "LetterDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With UserComment

            .ColEngName = "UserComment"
            .ColFrsName = "UserComment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Runs last so its ID settings override the ID block above.
        SetSetting()
    End Sub

    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class

''' <summary>
''' Row holder for disjunction.DisjunctionProjectNID; its twenty properties after TbName line up by
''' name with the ClsColumn properties of DisjunctionProjectNID.
''' </summary>
Public Class DisjunctionProjectNIDEntity

    Property TbName As String = "disjunction.DisjunctionProjectNID"
    Public Property ID As Decimal
    Public Property ProjectNID As Decimal
    ''' <summary>
    ''' NID is a String while ProjectNID is Decimal, so NID keeps leading zeros and any non-digit
    ''' characters as entered.
    ''' </summary>
    Public Property NID As String
    Public Property RegMainPlak As String
    Public Property RegSubPlak As String
    Public Property ProjectAddress As String
    Public Property OwnerFullName As String
    Public Property OwnerPhone As String
    Public Property OwnerMobile As String
    ''' <summary>
    ''' FloorCount and BI_DurationDisjunction are Short, so a value above 32767 fails on assignment
    ''' here even though the metadata only tags them "numeric".
    ''' </summary>
    Public Property FloorCount As Short
    Public Property ArsMetraj As Double
    Public Property AynMetraj As Double
    Public Property MainMetraj As Double
    ''' <summary>
    ''' Coordinates and the three area fields are Double, while Modifier and Creator are Integer
    ''' user references.
    ''' </summary>
    Public Property Lat As Double
    Public Property Lon As Double
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String
    Public Property BI_DurationDisjunction As Short

End Class

''' <summary>
''' Column metadata for the project table; most labels repeat the English name, and only the area,
''' modifier, creator and date columns carry Persian labels.
''' </summary>
Public Class DisjunctionProjectNID
    Inherits BaseDataInfo


    Public Property ID As ClsColumn = New ClsColumn()
    Public Property ProjectNID As ClsColumn = New ClsColumn()
    Public Property NID As ClsColumn = New ClsColumn()
    Public Property RegMainPlak As ClsColumn = New ClsColumn()
    Public Property RegSubPlak As ClsColumn = New ClsColumn()
    Public Property ProjectAddress As ClsColumn = New ClsColumn()
    Public Property OwnerFullName As ClsColumn = New ClsColumn()
    Public Property OwnerPhone As ClsColumn = New ClsColumn()
    Public Property OwnerMobile As ClsColumn = New ClsColumn()
    Public Property FloorCount As ClsColumn = New ClsColumn()
    Public Property ArsMetraj As ClsColumn = New ClsColumn()
    Public Property AynMetraj As ClsColumn = New ClsColumn()
    Public Property MainMetraj As ClsColumn = New ClsColumn()
    Public Property Lat As ClsColumn = New ClsColumn()
    Public Property Lon As ClsColumn = New ClsColumn()
    Public Property Modifier As ClsColumn = New ClsColumn()
    Public Property ModifiedDate As ClsColumn = New ClsColumn()
    Public Property Creator As ClsColumn = New ClsColumn()
    Public Property CreatedDate As ClsColumn = New ClsColumn()
    Public Property BI_DurationDisjunction As ClsColumn = New ClsColumn()

    ''' <summary>
    ''' No column here is flagged as a foreign key and none sets ShowInGrid, so after SetSetting
    ''' only ID has an explicit grid flag.
    ''' </summary>
    Public Sub New()
        With ID

            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ProjectNID

            .ColEngName = "ProjectNID"
            .ColFrsName = "ProjectNID"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With NID

            .ColEngName = "NID"
            .ColFrsName = "NID"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With RegMainPlak

            .ColEngName = "RegMainPlak"
            .ColFrsName = "RegMainPlak"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With RegSubPlak

            .ColEngName = "RegSubPlak"
            .ColFrsName = "RegSubPlak"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ProjectAddress

            .ColEngName = "ProjectAddress"
            .ColFrsName = "ProjectAddress"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With OwnerFullName

            .ColEngName = "OwnerFullName"
            .ColFrsName = "OwnerFullName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With OwnerPhone

            .ColEngName = "OwnerPhone"
            .ColFrsName = "OwnerPhone"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With OwnerMobile

            .ColEngName = "OwnerMobile"
            .ColFrsName = "OwnerMobile"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With FloorCount

            .ColEngName = "FloorCount"
            .ColFrsName = "FloorCount"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' ArsMetraj and MainMetraj carry Persian labels while AynMetraj between them keeps its
        ' English name.
        With ArsMetraj

            .ColEngName = "ArsMetraj"
            .ColFrsName = "کل متراژ"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With AynMetraj

            .ColEngName = "AynMetraj"
            .ColFrsName = "AynMetraj"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MainMetraj

            .ColEngName = "MainMetraj"
            .ColFrsName = "متراژاصلی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Lat

            .ColEngName = "Lat"
            .ColFrsName = "Lat"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Lon

            .ColEngName = "Lon"
            .ColFrsName = "Lon"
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

        ' Unlike the capacity class, Creator here is not a foreign key and sets no grid flag.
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

        With BI_DurationDisjunction

            .ColEngName = "BI_DurationDisjunction"
            .ColFrsName = "BI_DurationDisjunction"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Runs last, after all twenty columns are configured.
        SetSetting()
    End Sub

    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class

''' <summary>
''' Row holder for dbo.ElectionSerialDetail, in the dbo schema rather than disjunction like the
''' tables above.
''' </summary>
Public Class ElectionSerialDetailEntity

    Property TbName As String = "dbo.ElectionSerialDetail"
    Public Property ID As Decimal
    Public Property SerialNumber As Integer
    Public Property ElectionSerialRange As Decimal
    Public Property UseDateAndTime As String
    ''' <summary>
    ''' UserAgent is an Integer key for the user who recorded the serial, not a text string.
    ''' </summary>
    Public Property UserAgent As Integer
    Public Property DefectComment As String
    ''' <summary>
    ''' A numeric defect code kept beside the free-text DefectComment, so a record can carry both a
    ''' coded reason and a written note.
    ''' </summary>
    Public Property BI_ElectionDefect As Integer

End Class

''' <summary>
''' Column metadata for serial detail rows; the grid columns are SerialNumber, UseDateAndTime,
''' UserAgent, DefectComment and BI_ElectionDefect.
''' </summary>
Public Class ElectionSerialDetail
    Inherits BaseDataInfo


    Public Property ID As ClsColumn = New ClsColumn()
    Public Property SerialNumber As ClsColumn = New ClsColumn()
    Public Property ElectionSerialRange As ClsColumn = New ClsColumn()
    Public Property UseDateAndTime As ClsColumn = New ClsColumn()
    Public Property UserAgent As ClsColumn = New ClsColumn()
    Public Property DefectComment As ClsColumn = New ClsColumn()
    Public Property BI_ElectionDefect As ClsColumn = New ClsColumn()

    Public Sub New()
        With ID

            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Set False here, but SetSetting runs after all With blocks and sets ID.Visible to
            ' True, so a new instance ends with Visible True and ShowInGrid False.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With SerialNumber

            .ColEngName = "SerialNumber"
            .ColFrsName = "ش.سریال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Hidden foreign key to the serial range row; it keeps its English name as its label
        ' because it is not shown.
        With ElectionSerialRange

            .ColEngName = "ElectionSerialRange"
            .ColFrsName = "ElectionSerialRange"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With UseDateAndTime

            .ColEngName = "UseDateAndTime"
            .ColFrsName = "تاریخ و ساعت ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Numeric foreign key despite the name; its label names the user who recorded the entry.
        With UserAgent

            .ColEngName = "UserAgent"
            .ColFrsName = "کاربر ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With DefectComment

            .ColEngName = "DefectComment"
            .ColFrsName = "توضیح مخدوش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Paired with DefectComment above: both are shown in the grid, one as a coded foreign key
        ' and one as text.
        With BI_ElectionDefect

            .ColEngName = "BI_ElectionDefect"
            .ColFrsName = "علت مخدوش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Must stay after the ID block, otherwise the Visible = False above would remain the final
        ' value.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Same ID adjustment as in the other metadata classes; here it is the only thing making ID
    ''' visible.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
