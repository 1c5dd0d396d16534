''' <summary>
''' Describes rows of the dbo.VwMemberCoreSpecializationSanad view in two ways. The Entity class
''' holds one row's values with CLR types. The BaseDataInfo subclass holds a ClsColumn for each of
''' the same fourteen fields. The constructor gives every column its name, a label identical to that
''' name, Visible = True, a DefineType and IsForignKey = False, so no column here is marked as a
''' key. ShowInGrid is set only for ID, by SetSetting, after all columns are configured.
''' </summary>
Public Class VwMemberCoreSpecializationSanadEntity
    Public Property TbName As String = "dbo.VwMemberCoreSpecializationSanad"
    ''' <summary>
    ''' ID, SanadTask, ProjectNID and MemberCore are Decimal, and SanadCapacity is Integer. These
    ''' five are exactly the columns typed "numeric" below.
    ''' </summary>
    Public Property ID As Decimal
    Public Property Description As String
    Public Property MemberShipESNo As String
    Public Property SanadCapacity As Integer
    Public Property SanadTask As Decimal
    ''' <summary>
    ''' SanadDate is stored as a String, and its column is typed "string", so neither class converts
    ''' it to a date.
    ''' </summary>
    Public Property SanadDate As String
    Public Property Course As String
    Public Property Task As String
    ''' <summary>
    ''' NID is a String while ProjectNID is a Decimal. Their columns follow suit with "string" and
    ''' "numeric".
    ''' </summary>
    Public Property NID As String
    Public Property MemberSanadType As String
    Public Property ProjectNID As Decimal
    Public Property MemberCore As Decimal
    Public Property UserSanad As String
    Public Property UserComment As String

End Class
''' <summary>
''' Each ClsColumn property shares its name with an Entity field above and repeats it as ColEngName.
''' Renaming one without the others breaks that three-way match.
''' </summary>
Public Class VwMemberCoreSpecializationSanad
    Inherits BaseDataInfo


    Public Property ID As New ClsColumn
    Public Property Description As New ClsColumn
    Public Property MemberShipESNo As New ClsColumn
    Public Property SanadCapacity As New ClsColumn
    Public Property SanadTask As New ClsColumn
    Public Property SanadDate As New ClsColumn
    Public Property Course As New ClsColumn
    Public Property Task As New ClsColumn
    Public Property NID As New ClsColumn
    Public Property MemberSanadType As New ClsColumn
    Public Property ProjectNID As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property UserSanad As New ClsColumn
    Public Property UserComment As New ClsColumn

    ''' <summary>
    ''' Unlike VwMemberCoreFormAdvanced, these blocks never set ShowInGrid. Each column keeps the
    ''' value ClsColumn starts with, and only ID gets an explicit value.
    ''' </summary>
    Public Sub New()
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = ("ID")
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.Description
            .ColEngName = "Description"
            .ColFrsName = ("Description")
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.MemberShipESNo
            .ColEngName = "MemberShipESNo"
            .ColFrsName = ("MemberShipESNo")
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.SanadCapacity
            .ColEngName = "SanadCapacity"
            .ColFrsName = ("SanadCapacity")
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.SanadTask
            .ColEngName = "SanadTask"
            .ColFrsName = ("SanadTask")
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.SanadDate
            .ColEngName = "SanadDate"
            .ColFrsName = ("SanadDate")
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Course
            .ColEngName = "Course"
            .ColFrsName = ("Course")
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Task
            .ColEngName = "Task"
            .ColFrsName = ("Task")
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.NID
            .ColEngName = "NID"
            .ColFrsName = ("NID")
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.MemberSanadType
            .ColEngName = "MemberSanadType"
            .ColFrsName = ("MemberSanadType")
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = ("ProjectNID")
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = ("MemberCore")
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.UserSanad
            .ColEngName = "UserSanad"
            .ColFrsName = ("UserSanad")
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.UserComment
            .ColEngName = "UserComment"
            .ColFrsName = ("UserComment")
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Runs after every block. ID is already Visible = True, so its only change is ShowInGrid =
        ' False.
        SetSetting()
    End Sub


    ''' <summary>
    ''' Per-class overrides applied after the column setup. Here it only keeps ID out of the grid.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

End Class
