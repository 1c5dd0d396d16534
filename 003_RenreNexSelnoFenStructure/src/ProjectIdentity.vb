''' <summary>
''' Defines column metadata for an identity record tied to a ProjectNID, with a serial number, four
''' stage dates, a status and audit fields. Each With block fills one ClsColumn with the database
''' name, Persian caption, visibility, grid flag, type tag and foreign-key flag. SetSetting runs
''' last and leaves ID visible but out of the grid.
''' </summary>
Public Class ProjectIdentity
    Inherits BaseDataInfo
    Public Property ID As ClsColumn = New ClsColumn()
    Public Property ProjectNID As ClsColumn = New ClsColumn()
    Public Property IdentityNo As ClsColumn = New ClsColumn()
    Public Property Datesurvey As ClsColumn = New ClsColumn()
    Public Property Datedraft As ClsColumn = New ClsColumn()
    Public Property DateIden As ClsColumn = New ClsColumn()
    Public Property DateDeliver As ClsColumn = New ClsColumn()
    Public Property MW_IdentityStatuse As ClsColumn = New ClsColumn()
    Public Property Modifier As ClsColumn = New ClsColumn()
    Public Property ModifiedDate As ClsColumn = New ClsColumn()
    Public Property Creator As ClsColumn = New ClsColumn()
    Public Property CreatedDate As ClsColumn = New ClsColumn()

    Public Sub New()
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' ProjectNID is a numeric foreign key, whereas IdentityNo below is a string, so the
            ' serial is stored as text and keeps any leading zeros or separators.
            .IsForignKey = True
        End With
        With Me.IdentityNo
            .ColEngName = "IdentityNo"
            .ColFrsName = "ش.سریال شناسنامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Datesurvey
            .ColEngName = "Datesurvey"
            .ColFrsName = "تاریخ بررسی"
            .Visible = True
            .ShowInGrid = True
            ' Datesurvey, Datedraft, DateIden and DateDeliver are all typed as string, and nothing
            ' here enforces their order.
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Datedraft
            .ColEngName = "Datedraft"
            .ColFrsName = "تاریخ پیش نویس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.DateIden
            .ColEngName = "DateIden"
            .ColFrsName = "تاریخ شناسنامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.DateDeliver
            .ColEngName = "DateDeliver"
            .ColFrsName = "تاریخ تحویل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.MW_IdentityStatuse
            .ColEngName = "MW_IdentityStatuse"
            .ColFrsName = "وضعیت شناسنامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' The status is a numeric foreign key that the entity holds as Short, so its values
            ' must fit between -32768 and 32767.
            .IsForignKey = True
        End With
        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            ' ShowInGrid is never set for Modifier or ModifiedDate, which leaves ClsColumn's
            ' default in place.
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
            .ColFrsName = "ثبت کننده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' Creator is flagged as a foreign key here, unlike Creator in
            ' PersonelAgentOfficeRequest and PersonelAgentBaseFormTemplateGroup.
            .IsForignKey = True
        End With
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' This call must remain last so that no later With block undoes the ID overrides.
        SetSetting()
    End Sub

    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
