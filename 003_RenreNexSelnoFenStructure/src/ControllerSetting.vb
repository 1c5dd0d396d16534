''' <summary>
''' Plain record for one row of dbo.ControllerSetting. MW_ codes are Short, so values must fit
''' -32768 to 32767, while BI_City is Integer. It has no property for MW_VisibleController, which
''' the ControllerSetting descriptor defines.
''' </summary>
Public Class ControllerSettingEntity
    ''' <summary>
    ''' Schema-qualified default table name, replaceable through the setter.
    ''' </summary>
    Private M_TbName As String = "dbo.ControllerSetting"
    ''' <summary>
    ''' Get returns exactly what the setter last stored, with no check. Assigning Nothing or an
    ''' empty string is kept as is. Each instance starts from the default in the field above, and
    ''' changing one instance leaves the others untouched.
    ''' </summary>
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID is Integer here, whereas ControllerContractEntity and the calendar entity use Decimal.
    ''' Code that moves IDs between these records must convert.
    ''' </summary>
    Private M_ID As Integer
    ''' <summary>
    ''' A new instance reads 0 here until something assigns it. This property alone therefore cannot
    ''' tell an unsaved record from one whose ID really is 0.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property
    Private M_BI_City As Integer
    ''' <summary>
    ''' Integer runs up to 2147483647, far wider than the Short codes below. A city code copied into
    ''' one of those properties needs its own range check first.
    ''' </summary>
    Public Property BI_City() As Integer
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As Integer)
            M_BI_City = value
        End Set
    End Property
    ''' <summary>
    ''' NeedTask and ControllerSelectionType fields pair up by numeric suffix (24, 3, 26, 27), while
    ''' selection types 1, 4 and 5 have no NeedTask partner. Keep the suffixes matched when adding a
    ''' pair.
    ''' </summary>
    Private M_MW_ControllerSelectionType24 As Short
    ''' <summary>
    ''' Assigning an Integer to this or any other Short property converts the value. Under Visual
    ''' Basic's default integer overflow checking, 40000 raises an OverflowException rather than
    ''' wrapping, while 32767 still fits.
    ''' </summary>
    Public Property MW_ControllerSelectionType24() As Short
        Get
            Return M_MW_ControllerSelectionType24
        End Get
        Set(ByVal value As Short)
            M_MW_ControllerSelectionType24 = value
        End Set
    End Property
    ''' <summary>
    ''' A Short defaults to 0, so an unassigned code reads as 0, not as missing.
    ''' </summary>
    Private M_MW_NeedTask24 As Short
    ''' <summary>
    ''' Its setter does not touch MW_ControllerSelectionType24. Keeping the pair consistent is left
    ''' to whichever caller fills both.
    ''' </summary>
    Public Property MW_NeedTask24() As Short
        Get
            Return M_MW_NeedTask24
        End Get
        Set(ByVal value As Short)
            M_MW_NeedTask24 = value
        End Set
    End Property
    ''' <summary>
    ''' Its partner by suffix, MW_ControllerSelectionType3, is declared well below, so declaration
    ''' order is no guide to which fields pair up.
    ''' </summary>
    Private M_MW_NeedTask3 As Short
    Public Property MW_NeedTask3() As Short
        Get
            Return M_MW_NeedTask3
        End Get
        Set(ByVal value As Short)
            M_MW_NeedTask3 = value
        End Set
    End Property
    ''' <summary>
    ''' Declared just before its suffix partner MW_ControllerSelectionType26. Like every Short here,
    ''' it holds 0 until set.
    ''' </summary>
    Private M_MW_NeedTask26 As Short
    Public Property MW_NeedTask26() As Short
        Get
            Return M_MW_NeedTask26
        End Get
        Set(ByVal value As Short)
            M_MW_NeedTask26 = value
        End Set
    End Property
    ''' <summary>
    ''' A plain get/set store with no side effects. The descriptor class marks this column visible,
    ''' shown in the grid and a foreign key.
    ''' </summary>
    Private M_MW_ControllerSelectionType26 As Short
    Public Property MW_ControllerSelectionType26() As Short
        Get
            Return M_MW_ControllerSelectionType26
        End Get
        Set(ByVal value As Short)
            M_MW_ControllerSelectionType26 = value
        End Set
    End Property
    ''' <summary>
    ''' Stores the selection code that pairs with MW_NeedTask3. Neither setter reads or changes the
    ''' other.
    ''' </summary>
    Private M_MW_ControllerSelectionType3 As Short
    Public Property MW_ControllerSelectionType3() As Short
        Get
            Return M_MW_ControllerSelectionType3
        End Get
        Set(ByVal value As Short)
            M_MW_ControllerSelectionType3 = value
        End Set
    End Property
    ''' <summary>
    ''' Selection types 1, 4 and 5 stand alone. The setter only stores the value, and the descriptor
    ''' gives each of them its own label with the same visible, grid and foreign-key flags.
    ''' </summary>
    Private M_MW_ControllerSelectionType1 As Short
    Public Property MW_ControllerSelectionType1() As Short
        Get
            Return M_MW_ControllerSelectionType1
        End Get
        Set(ByVal value As Short)
            M_MW_ControllerSelectionType1 = value
        End Set
    End Property
    Private M_MW_ControllerSelectionType4 As Short
    Public Property MW_ControllerSelectionType4() As Short
        Get
            Return M_MW_ControllerSelectionType4
        End Get
        Set(ByVal value As Short)
            M_MW_ControllerSelectionType4 = value
        End Set
    End Property
    Private M_MW_ControllerSelectionType5 As Short
    Public Property MW_ControllerSelectionType5() As Short
        Get
            Return M_MW_ControllerSelectionType5
        End Get
        Set(ByVal value As Short)
            M_MW_ControllerSelectionType5 = value
        End Set
    End Property
    ''' <summary>
    ''' The descriptor marks this column hidden and not a foreign key, yet the record still has
    ''' storage for it. Values assigned here are kept like any other field.
    ''' </summary>
    Private M_MW_NeedTask27 As Short
    Public Property MW_NeedTask27() As Short
        Get
            Return M_MW_NeedTask27
        End Get
        Set(ByVal value As Short)
            M_MW_NeedTask27 = value
        End Set
    End Property
    ''' <summary>
    ''' Its partner MW_NeedTask27 is declared just above. The descriptor treats both the same way:
    ''' hidden, out of the grid and not a foreign key.
    ''' </summary>
    Private M_MW_ControllerSelectionType27 As Short
    Public Property MW_ControllerSelectionType27() As Short
        Get
            Return M_MW_ControllerSelectionType27
        End Get
        Set(ByVal value As Short)
            M_MW_ControllerSelectionType27 = value
        End Set
    End Property
End Class
''' <summary>
''' Column descriptor for the per-city supervisor settings table. It describes MW_VisibleController,
''' which ControllerSettingEntity does not carry.
''' </summary>
Public Class ControllerSetting
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each column object is created by its initializer, which Visual Basic runs before the body of
    ''' New. The With blocks in the constructor therefore find a non-Nothing object to configure.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_BI_City As ClsColumn = New ClsColumn
    Private M_MW_ControllerSelectionType24 As ClsColumn = New ClsColumn
    ''' <summary>
    ''' Declared right after MW_ControllerSelectionType24, but it has no field in the entity record,
    ''' so values for it must travel some other way.
    ''' </summary>
    Private M_MW_VisibleController As ClsColumn = New ClsColumn
    Private M_MW_NeedTask24 As ClsColumn = New ClsColumn
    Private M_MW_NeedTask3 As ClsColumn = New ClsColumn
    Private M_MW_NeedTask26 As ClsColumn = New ClsColumn
    Private M_MW_ControllerSelectionType26 As ClsColumn = New ClsColumn
    Private M_MW_ControllerSelectionType3 As ClsColumn = New ClsColumn
    Private M_MW_ControllerSelectionType1 As ClsColumn = New ClsColumn
    Private M_MW_ControllerSelectionType4 As ClsColumn = New ClsColumn
    Private M_MW_ControllerSelectionType5 As ClsColumn = New ClsColumn
    Private M_MW_NeedTask27 As ClsColumn = New ClsColumn
    Private M_MW_ControllerSelectionType27 As ClsColumn = New ClsColumn

    ''' <summary>
    ''' The setter swaps in a whole ClsColumn object. An object assigned after construction does not
    ''' receive the names, type and flags set in New unless the caller sets them again.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_City = value
        End Set
    End Property
    Public Property MW_ControllerSelectionType24() As ClsColumn
        Get
            Return M_MW_ControllerSelectionType24
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ControllerSelectionType24 = value
        End Set
    End Property
    ''' <summary>
    ''' Configured in New like most columns here: visible, shown in the grid, numeric and flagged as
    ''' a foreign key.
    ''' </summary>
    Public Property MW_VisibleController() As ClsColumn
        Get
            Return M_MW_VisibleController
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_VisibleController = value
        End Set
    End Property
    Public Property MW_NeedTask24() As ClsColumn
        Get
            Return M_MW_NeedTask24
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_NeedTask24 = value
        End Set
    End Property
    Public Property MW_NeedTask3() As ClsColumn
        Get
            Return M_MW_NeedTask3
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_NeedTask3 = value
        End Set
    End Property
    Public Property MW_NeedTask26() As ClsColumn
        Get
            Return M_MW_NeedTask26
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_NeedTask26 = value
        End Set
    End Property
    Public Property MW_ControllerSelectionType26() As ClsColumn
        Get
            Return M_MW_ControllerSelectionType26
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ControllerSelectionType26 = value
        End Set
    End Property
    Public Property MW_ControllerSelectionType3() As ClsColumn
        Get
            Return M_MW_ControllerSelectionType3
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ControllerSelectionType3 = value
        End Set
    End Property
    Public Property MW_ControllerSelectionType1() As ClsColumn
        Get
            Return M_MW_ControllerSelectionType1
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ControllerSelectionType1 = value
        End Set
    End Property
    Public Property MW_ControllerSelectionType4() As ClsColumn
        Get
            Return M_MW_ControllerSelectionType4
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ControllerSelectionType4 = value
        End Set
    End Property
    Public Property MW_ControllerSelectionType5() As ClsColumn
        Get
            Return M_MW_ControllerSelectionType5
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ControllerSelectionType5 = value
        End Set
    End Property
    Public Property MW_NeedTask27() As ClsColumn
        Get
            Return M_MW_NeedTask27
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_NeedTask27 = value
        End Set
    End Property
    Public Property MW_ControllerSelectionType27() As ClsColumn
        Get
            Return M_MW_ControllerSelectionType27
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ControllerSelectionType27 = value
        End Set
    End Property
    ''' <summary>
    ''' Runs after the field initializers, so it only sets properties on existing column objects.
    ''' Every column gets DefineType "numeric" and a ColEngName equal to its property name. The
    ''' blocks differ only in the ColFrsName label and in the Visible, ShowInGrid and IsForignKey
    ''' flags.
    ''' </summary>
    Public Sub New()

        ' ShowInGrid is left unset here. SetSetting at the end of New sets both it and Visible,
        ' leaving ID visible but out of the grid.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Foreign key to the city, and the only BI_ column here; every other lookup is an MW_
        ' code.
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' This column and the nine configured after it, through MW_ControllerSelectionType5, share
        ' the same flags: Visible, ShowInGrid and IsForignKey all True.
        With MW_ControllerSelectionType24
            .ColEngName = "MW_ControllerSelectionType24"
            .ColFrsName = "کنترلرشهرسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Flagged as a foreign key like its neighbours, so it is configured the same way as the
        ' selection and task codes even though the record type has no property to hold its value.
        With MW_VisibleController
            .ColEngName = "MW_VisibleController"
            .ColFrsName = "نمایش مشخصات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_NeedTask24
            .ColEngName = "MW_NeedTask24"
            .ColFrsName = "شهرسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Same flags as the other visible MW_ columns. Only the ColFrsName label separates it from
        ' MW_NeedTask24 and MW_NeedTask26.
        With MW_NeedTask3
            .ColEngName = "MW_NeedTask3"
            .ColFrsName = "عمران بعد معمار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_NeedTask26
            .ColEngName = "MW_NeedTask26"
            .ColFrsName = "ایمنی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_ControllerSelectionType26
            .ColEngName = "MW_ControllerSelectionType26"
            .ColFrsName = "کنترلر ایمنی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_ControllerSelectionType3
            .ColEngName = "MW_ControllerSelectionType3"
            .ColFrsName = "روش عمران"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_ControllerSelectionType1
            .ColEngName = "MW_ControllerSelectionType1"
            .ColFrsName = "روش معماری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_ControllerSelectionType4
            .ColEngName = "MW_ControllerSelectionType4"
            .ColFrsName = "روش مکانیک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' The last of the ten visible foreign-key MW_ columns; everything configured after it is
        ' hidden.
        With MW_ControllerSelectionType5
            .ColEngName = "MW_ControllerSelectionType5"
            .ColFrsName = "روش برق"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Both 27-suffixed columns are hidden and not foreign keys, unlike every other MW_ column
        ' here. They are neither displayed nor resolved as lookups.
        With MW_NeedTask27
            ' The label is still assigned, so code that reads ColFrsName finds text even for this
            ' hidden column.
            .ColEngName = "MW_NeedTask27"
            .ColFrsName = "کنترلرخاک"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MW_ControllerSelectionType27
            ' Same hidden, non-foreign-key flags as MW_NeedTask27, keeping the 27 pair consistent
            ' with each other.
            .ColEngName = "MW_ControllerSelectionType27"
            .ColFrsName = "روش کنترلرخاک"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Must run after the With blocks so its ID settings override Visible = False set above.
        SetSetting()
    End Sub


    ''' <summary>
    ''' Leaves ID Visible but out of the grid, the same as the other descriptors.
    ''' </summary>
    Private Sub SetSetting()

        ' After these two assignments, ID is the only column with Visible True and ShowInGrid
        ' False. It is also the only column that is visible without being flagged as a foreign
        ' key.
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub
End Class
