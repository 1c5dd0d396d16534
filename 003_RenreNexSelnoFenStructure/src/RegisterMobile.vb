''' <summary>
''' Describes the columns of a mobile registration table as ClsColumn objects. The constructor fills
''' in each column's name, label, visibility, grid flag, type and foreign-key flag, and SetSetting
''' fixes the ID column last. None of the columns is a foreign key, and every column except ID is
''' typed "string".
''' </summary>
Public Class RegisterMobile
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Private M_Mobile As New ClsColumn
    Private M_RegisterDateTime As New ClsColumn
    Private M_ActiveCode As New ClsColumn

    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property Mobile() As ClsColumn
        Get
            Return M_Mobile
        End Get
        Set(ByVal value As ClsColumn)
            M_Mobile = value
        End Set
    End Property
    Public Property RegisterDateTime() As ClsColumn
        Get
            Return M_RegisterDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_RegisterDateTime = value
        End Set
    End Property
    Public Property ActiveCode() As ClsColumn
        Get
            Return M_ActiveCode
        End Get
        Set(ByVal value As ClsColumn)
            M_ActiveCode = value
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
        With Mobile
            .ColEngName = "Mobile"
            .ColFrsName = "موبایل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The registration time is typed "string", so the date format is left to whoever fills it
        ' in.
        With RegisterDateTime
            .ColEngName = "RegisterDateTime"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The code column is also a "string", so leading zeros in a value such as 0042 are kept
        ' rather than dropped.
        With ActiveCode
            .ColEngName = "ActiveCode"
            .ColFrsName = "کد ورود"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Runs after the ID block, so ID ends up visible but hidden from the grid.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False 'حتما غیرفعال باشد
        ID.Visible = True 'حتما فعال باشد
    End Sub
End Class
