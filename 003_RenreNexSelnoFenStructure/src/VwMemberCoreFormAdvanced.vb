''' <summary>
''' Describes the columns of a member-form view for data grids. Each property is a ClsColumn, and
''' the constructor fills in its English name, Persian display label, visibility, grid flag, value
''' type and foreign-key flag. Every column except ID is marked both visible and shown in the grid.
''' Five of them are flagged as foreign keys. The constructor ends with SetSetting, so that method
''' has the final say over ID.
''' </summary>
Public Class VwMemberCoreFormAdvanced
    Inherits BaseDataInfo


    ''' <summary>
    ''' The constructor gives ID no name, label or type. Its only settings come from SetSetting,
    ''' which leaves it visible but out of the grid.
    ''' </summary>
    Public Property ID As New ClsColumn
    Public Property BaseFormTemplate As New ClsColumn
    Public Property FromDate As New ClsColumn
    Public Property FormTime As New ClsColumn
    Public Property FormNumber As New ClsColumn
    Public Property MemberComment As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property PersonelAgentReciever As New ClsColumn
    Public Property MW_MemberFormArchive As New ClsColumn
    Public Property MW_MemberFormStatuse As New ClsColumn
    Public Property StatuseDateAndTime As New ClsColumn
    Public Property NID As New ClsColumn
    Public Property MW_ParamType As New ClsColumn
    Public Property ParamValue As New ClsColumn
    Public Property ParamName As New ClsColumn
    Public Property HTMLValue As New ClsColumn
    Public Property FileURL As New ClsColumn

    ''' <summary>
    ''' Each With block configures one column and does not depend on the others, so blocks can be
    ''' added or reordered freely. SetSetting has to stay the final call.
    ''' </summary>
    Public Sub New()
        With Me.BaseFormTemplate
            .ColEngName = "BaseFormTemplate"
            .ColFrsName = ("قالب نامه")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' The other columns flagged as foreign keys are PersonelAgentReciever,
            ' MW_MemberFormArchive, MW_MemberFormStatuse and MW_ParamType.
            .IsForignKey = True
        End With
        ' FromDate, FormTime and StatuseDateAndTime are all declared with DefineType "string", not
        ' a numeric type.
        With Me.FromDate
            .ColEngName = "FromDate"
            .ColFrsName = ("تاریخ نامه")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.FormTime
            .ColEngName = "FormTime"
            .ColFrsName = ("زمان نامه")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.FormNumber
            .ColEngName = "FormNumber"
            .ColFrsName = ("شماره رهگیری")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.MemberComment
            .ColEngName = "MemberComment"
            .ColFrsName = ("توضیح عضو")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MemberCore is numeric like the key columns around it, but IsForignKey stays False. It is
        ' the only numeric column here not marked as a key.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = ("فرستنده")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.PersonelAgentReciever
            .ColEngName = "PersonelAgentReciever"
            .ColFrsName = ("اقدامگر")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_MemberFormArchive
            .ColEngName = "MW_MemberFormArchive"
            .ColFrsName = ("وضعیت آرشیو")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MW_MemberFormStatuse
            .ColEngName = "MW_MemberFormStatuse"
            .ColFrsName = ("وضعیت نامه")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.StatuseDateAndTime
            .ColEngName = "StatuseDateAndTime"
            .ColFrsName = ("تاریخ و زمان اقدام نامه")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.NID
            .ColEngName = "NID"
            .ColFrsName = ("کد نوسازی")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.MW_ParamType
            .ColEngName = "MW_ParamType"
            .ColFrsName = ("نوع پارامتر")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.ParamValue
            .ColEngName = "ParamValue"
            .ColFrsName = ("مقدار پارامتر")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.ParamName
            .ColEngName = "ParamName"
            .ColFrsName = ("نام پارامتر")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.HTMLValue
            .ColEngName = "HTMLValue"
            .ColFrsName = ("محتوای نامه")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.FileURL
            .ColEngName = "FileURL"
            .ColFrsName = ("پیوست")
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Called after every column block, so its ID settings are applied last. The final state is
        ' Visible = True, ShowInGrid = False.
        SetSetting()
    End Sub


    ''' <summary>
    ''' Applies per-class overrides on top of the constructor's setup. Here it only keeps ID out of
    ''' the grid.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

End Class
