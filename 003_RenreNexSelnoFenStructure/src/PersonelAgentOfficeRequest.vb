''' <summary>
''' Defines column metadata for an office request tied to a PersonelAgent and a District, plus four
''' audit fields. Each With block sets one ClsColumn's database name, caption, visibility, grid
''' flag, type tag and foreign-key flag. SetSetting runs last so that its ID settings take effect.
''' </summary>
Public Class PersonelAgentOfficeRequest
    Inherits BaseDataInfo
    Public Property ID As ClsColumn = New ClsColumn()
    Public Property PersonelAgent As ClsColumn = New ClsColumn()
    Public Property District As ClsColumn = New ClsColumn()
    Public Property CreatedDate As ClsColumn = New ClsColumn()
    Public Property Modifier As ClsColumn = New ClsColumn()
    Public Property ModifiedDate As ClsColumn = New ClsColumn()
    Public Property Creator As ClsColumn = New ClsColumn()

    Public Sub New()
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            ' ID is not a foreign key, and once SetSetting has run it ends with Visible True and
            ' ShowInGrid False.
            .IsForignKey = False
        End With
        With Me.PersonelAgent
            .ColEngName = "PersonelAgent"
            .ColFrsName = "پرسنل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' PersonelAgent is the only foreign key in this class. District below is numeric but
            ' unflagged.
            .IsForignKey = True
        End With
        With Me.District
            .ColEngName = "District"
            .ColFrsName = "منطقه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            ' ShowInGrid is never set for Modifier or ModifiedDate, so it stays at ClsColumn's
            ' default.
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
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' This call is kept last so that the ID settings in SetSetting replace the Visible = False
        ' set above.
        SetSetting()
    End Sub

    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
