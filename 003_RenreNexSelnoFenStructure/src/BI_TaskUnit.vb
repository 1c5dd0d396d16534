''' <summary>
''' Holds one row of dbo.BI_TaskUnit. Counts start at 0 and the time strings start at Nothing until
''' they are assigned.
''' </summary>
Public Class BI_TaskUnitEntity
    ''' <summary>
    ''' TbName starts as "dbo.BI_TaskUnit", but it has a public setter and no check, so any caller
    ''' can point one instance at a different table name.
    ''' </summary>
    Private M_TbName As String = "dbo.BI_TaskUnit"
    Public Property TbName() As String
        Get
            Return Me.M_TbName
        End Get
        Set(ByVal value As String)
            Me.M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' ID is 0 until it is assigned. The metadata class declares the matching column "numeric", and
    ''' after SetSetting runs that column is Visible but not ShowInGrid.
    ''' </summary>
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As Integer)
            Me.M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Description and EntityCode stay Nothing until they are assigned, so code that reads them
    ''' first must handle Nothing.
    ''' </summary>
    Private M_Description As String
    Public Property Description() As String
        Get
            Return Me.M_Description
        End Get
        Set(ByVal value As String)
            Me.M_Description = value
        End Set
    End Property
    Private M_EntityCode As String
    Public Property EntityCode() As String
        Get
            Return Me.M_EntityCode
        End Get
        Set(ByVal value As String)
            Me.M_EntityCode = value
        End Set
    End Property
    ''' <summary>
    ''' StartDayCount, EndDayCount and CancelDayCount are Integer, so they hold whole days only. The
    ''' times beside them are kept as text.
    ''' </summary>
    Private M_StartDayCount As Integer
    Public Property StartDayCount() As Integer
        Get
            Return Me.M_StartDayCount
        End Get
        Set(ByVal value As Integer)
            Me.M_StartDayCount = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as a string, so this class enforces no time format and accepts any text.
    ''' </summary>
    Private M_StartTime As String
    Public Property StartTime() As String
        Get
            Return Me.M_StartTime
        End Get
        Set(ByVal value As String)
            Me.M_StartTime = value
        End Set
    End Property

    ''' <summary>
    ''' EndDayCount pairs with EndTime in the same way StartDayCount pairs with StartTime. Nothing
    ''' here compares the two pairs, so an end count below the start count is accepted as set.
    ''' </summary>
    Private M_EndDayCount As Integer
    Public Property EndDayCount() As Integer
        Get
            Return Me.M_EndDayCount
        End Get
        Set(ByVal value As Integer)
            Me.M_EndDayCount = value
        End Set
    End Property
    Private M_EndTime As String
    Public Property EndTime() As String
        Get
            Return Me.M_EndTime
        End Get
        Set(ByVal value As String)
            Me.M_EndTime = value
        End Set
    End Property

    ''' <summary>
    ''' CancelDayCount is the one day count with no time member beside it. Like the others, it has
    ''' no range check, so negative values are stored as given.
    ''' </summary>
    Private M_CancelDayCount As Integer
    Public Property CancelDayCount() As Integer
        Get
            Return Me.M_CancelDayCount
        End Get
        Set(ByVal value As Integer)
            Me.M_CancelDayCount = value
        End Set
    End Property

    ''' <summary>
    ''' StartNo accepts any Integer, negative values included. Its metadata column is numeric and
    ''' shown on both the form and the grid.
    ''' </summary>
    Private M_StartNo As Integer
    Public Property StartNo() As Integer
        Get
            Return Me.M_StartNo
        End Get
        Set(ByVal value As Integer)
            Me.M_StartNo = value
        End Set
    End Property

    ''' <summary>
    ''' Short, so values must lie between -32,768 and 32,767. The metadata marks MW_Validation as a
    ''' numeric key.
    ''' </summary>
    Private M_MW_Validation As Short
    Public Property MW_Validation() As Short
        Get
            Return Me.M_MW_Validation
        End Get
        Set(ByVal value As Short)
            Me.M_MW_Validation = value
        End Set
    End Property

    ''' <summary>
    ''' Integer count that stays 0 until it is assigned.
    ''' </summary>
    Private M_MaxTakenCount As Integer
    ''' <summary>
    ''' MaxTakenCount has no upper or lower bound here. Its metadata column is declared "numeric"
    ''' and is shown on the form and in the grid.
    ''' </summary>
    Public Property MaxTakenCount() As Integer
        Get
            Return Me.M_MaxTakenCount
        End Get
        Set(ByVal value As Integer)
            Me.M_MaxTakenCount = value
        End Set
    End Property


End Class
''' <summary>
''' Column metadata for dbo.BI_TaskUnit. New fills in each column, and then SetSetting adjusts ID.
''' </summary>
Public Class BI_TaskUnit
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each ClsColumn is created when the field is initialized, which happens before the body of
    ''' New runs. That is why the With blocks in New can set properties on these objects directly.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_Description As ClsColumn = New ClsColumn
    Private M_EntityCode As ClsColumn = New ClsColumn
    Private M_StartDayCount As ClsColumn = New ClsColumn
    Private M_StartTime As ClsColumn = New ClsColumn
    Private M_EndDayCount As ClsColumn = New ClsColumn
    Private M_EndTime As ClsColumn = New ClsColumn
    Private M_CancelDayCount As ClsColumn = New ClsColumn
    Private M_StartNo As ClsColumn = New ClsColumn
    Private M_MW_Validation As ClsColumn = New ClsColumn
    Private M_MaxTakenCount As ClsColumn = New ClsColumn
    ''' <summary>
    ''' Each column property has a public setter. If a caller replaces the ClsColumn after
    ''' construction, the new object carries none of the names or flags that New and SetSetting
    ''' applied, unless the caller sets them again.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ID = value
        End Set
    End Property
    Public Property Description() As ClsColumn
        Get
            Return Me.M_Description
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Description = value
        End Set
    End Property
    Public Property EntityCode() As ClsColumn
        Get
            Return Me.M_EntityCode
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_EntityCode = value
        End Set
    End Property

    Public Property StartDayCount() As ClsColumn
        Get
            Return Me.M_StartDayCount
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_StartDayCount = value
        End Set
    End Property

    Public Property StartTime() As ClsColumn
        Get
            Return Me.M_StartTime
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_StartTime = value
        End Set
    End Property
    Public Property EndDayCount() As ClsColumn
        Get
            Return Me.M_EndDayCount
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_EndDayCount = value
        End Set
    End Property

    Public Property EndTime() As ClsColumn
        Get
            Return Me.M_EndTime
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_EndTime = value
        End Set
    End Property
    Public Property CancelDayCount() As ClsColumn
        Get
            Return Me.M_CancelDayCount
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_CancelDayCount = value
        End Set
    End Property

    Public Property StartNo() As ClsColumn
        Get
            Return Me.M_StartNo
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_StartNo = value
        End Set
    End Property

    Public Property MW_Validation() As ClsColumn
        Get
            Return Me.M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MW_Validation = value
        End Set
    End Property

    Public Property MaxTakenCount() As ClsColumn
        Get
            Return Me.M_MaxTakenCount
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MaxTakenCount = value
        End Set
    End Property

    ''' <summary>
    ''' New has one With block per column. Each block sets ColEngName to the property's own name,
    ''' plus ColFrsName, Visible, DefineType and IsForignKey. ShowInGrid is set in every block
    ''' except ID's, because SetSetting assigns it for ID.
    ''' </summary>
    Public Sub New()

        ' SetSetting later turns Visible to True for ID.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            ' The "numeric" DefineType here matches the Integer ID member of BI_TaskUnitEntity.
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' EntityCode is the only column besides ID that is hidden both on the form and in the
        ' grid.
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "بازه روزمجازاخذ"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        With StartDayCount
            .ColEngName = "StartDayCount"
            .ColFrsName = "تعدادروزشروع"
            .Visible = True
            .ShowInGrid = True
            ' StartDayCount, EndDayCount and CancelDayCount are all declared "numeric" here, which
            ' lines up with the Integer members of the entity class.
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' StartTime and EndTime are declared "string", matching the String members of
        ' BI_TaskUnitEntity.
        With StartTime
            .ColEngName = "StartTime"
            .ColFrsName = "ساعت شروع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EndDayCount
            .ColEngName = "EndDayCount"
            .ColFrsName = "تعدادروزپایان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With EndTime
            .ColEngName = "EndTime"
            .ColFrsName = "ساعت پایان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With CancelDayCount
            .ColEngName = "CancelDayCount"
            .ColFrsName = "تعدادروزلغو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With StartNo
            .ColEngName = "StartNo"
            .ColFrsName = "شروع شماره"
            .Visible = True
            .ShowInGrid = True
            ' StartNo is numeric and visible in both places, the same as the day counts.
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' This is the only key column in this class.
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' The entity class keeps this value as a Short. The DefineType is still the same
            ' "numeric" used for the Integer columns, so the metadata does not record the narrower
            ' range.
            .IsForignKey = True
        End With

        With MaxTakenCount
            .ColEngName = "MaxTakenCount"
            .ColFrsName = "تعدادمجازاخذدرروز"
            .Visible = True
            .ShowInGrid = True
            ' MaxTakenCount is declared "numeric" here and is an Integer in the entity class.
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Keep this call last so that its ID flags win over the ID block.
        SetSetting()

    End Sub

    ''' <summary>
    ''' SetSetting is private and is called only at the end of New. It leaves ID with Visible True
    ''' and ShowInGrid False. If it ran before the With ID block, that block would set Visible back
    ''' to False.
    ''' </summary>
    Private Sub SetSetting()

        ' ID's ShowInGrid is assigned only here, because the With ID block in New never sets it.
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub
End Class
