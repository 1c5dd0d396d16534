Imports System.ComponentModel
''' <summary>
''' Plain record for one owner document row, with no checks in any setter. Numbers start at 0 and
''' strings at Nothing.
''' </summary>
Public Class OwnerSanadEntity 
        ''' <summary>
        ''' Schema-qualified default. The public setter changes only this instance.
        ''' </summary>
        Private M_TbName As String = "dbo.OwnerSanad"
        ''' <summary>
        ''' Read and written straight through M_TbName with no trimming or checks, so Nothing or an
        ''' empty string is kept as given and returned unchanged by the getter.
        ''' </summary>
        Public Property TbName() As String
            Get
                Return Me.M_TbName
            End Get
            Set(ByVal value As String)
                Me.M_TbName = value
            End Set
        End Property
                                             
            ''' <summary>
            ''' Decimal holds whole identifiers far past the Long limit of 9,223,372,036,854,775,807
            ''' without rounding. A row that was never given an ID reads back as 0, the same as a
            ''' row whose ID really is 0.
            ''' </summary>
            Private M_ID As Decimal
            Public Property ID() As Decimal
                Get
                    Return M_ID
                End Get
                Set(ByVal Value As Decimal)
                    M_ID = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' Reads back Nothing until assigned, so a caller that calls Length or Trim on it
            ''' without a Nothing check throws NullReferenceException on a fresh instance.
            ''' </summary>
            Private M_Description As String
            Public Property Description() As String
                Get
                    Return M_Description
                End Get
                Set(ByVal Value As String)
                    M_Description = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' The matching ClsColumn in OwnerSanad is numeric, visible, shown in the grid and
            ''' flagged as a foreign key.
            ''' </summary>
            Private M_ProjectNID As Decimal
            Public Property ProjectNID() As Decimal
                Get
                    Return M_ProjectNID
                End Get
                Set(ByVal Value As Decimal)
                    M_ProjectNID = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' Independent of ProjectNID. Nothing here copies one into the other, so the two can
            ''' differ.
            ''' </summary>
            Private M_ProjectNIDCopy As Decimal
            Public Property ProjectNIDCopy() As Decimal
                Get
                    Return M_ProjectNIDCopy
                End Get
                Set(ByVal Value As Decimal)
                    M_ProjectNIDCopy = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' Decimal here, while MW_MemberCourse, MW_MemberTask and MW_Validation are Short and
            ''' ESISanadSettingSplit and BI_TariffGroupProject are Integer, although the descriptor
            ''' flags all of them as numeric foreign keys. Moving a value between these properties
            ''' can overflow: 40,000 fits here but not in a Short.
            ''' </summary>
            Private M_MemberCore As Decimal
            Public Property MemberCore() As Decimal
                Get
                    Return M_MemberCore
                End Get
                Set(ByVal Value As Decimal)
                    M_MemberCore = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' SanadDate, SanadTime, PrintDateTime, ConfirmDateAndTime and UnValidDateTime are
            ''' plain strings. The document keeps date and time in separate properties, while
            ''' confirmation and invalidation each keep them in one string. Comparing across them
            ''' only works when the formats match.
            ''' </summary>
            Private M_SanadDate As String
            ''' <summary>
            ''' No parsing happens on set, so any text, including a malformed date, is stored and
            ''' returned unchanged.
            ''' </summary>
            Public Property SanadDate() As String
                Get
                    Return M_SanadDate
                End Get
                Set(ByVal Value As String)
                    M_SanadDate = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' SavadValue and PayValue are Integer, capped at 2,147,483,647. Converting an amount
            ''' of 3,000,000,000 to Integer throws an OverflowException. FishNO, by contrast, is
            ''' Decimal.
            ''' </summary>
            Private M_SavadValue As Integer
            Public Property SavadValue() As Integer
                Get
                    Return M_SavadValue
                End Get
                Set(ByVal Value As Integer)
                    M_SavadValue = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' Short ranges from -32,768 to 32,767. Converting 40,000 with CShort throws
            ''' OverflowException at the call site, before this setter ever runs.
            ''' </summary>
            Private M_MW_MemberCourse As Short
            Public Property MW_MemberCourse() As Short
                Get
                    Return M_MW_MemberCourse
                End Get
                Set(ByVal Value As Short)
                    M_MW_MemberCourse = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' Same Short range as MW_MemberCourse, and like it a numeric foreign-key column in
            ''' OwnerSanad.
            ''' </summary>
            Private M_MW_MemberTask As Short
            Public Property MW_MemberTask() As Short
                Get
                    Return M_MW_MemberTask
                End Get
                Set(ByVal Value As Short)
                    M_MW_MemberTask = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' Holds date and time together in one string, unlike the SanadDate and SanadTime pair.
            ''' Its OwnerSanad column uses the English name as its label.
            ''' </summary>
            Private M_PrintDateTime As String
            Public Property PrintDateTime() As String
                Get
                    Return M_PrintDateTime
                End Get
                Set(ByVal Value As String)
                    M_PrintDateTime = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' Holds only the time part. A full moment for the document needs SanadDate as well,
            ''' and nothing in this class joins the two.
            ''' </summary>
            Private M_SanadTime As String
            Public Property SanadTime() As String
                Get
                    Return M_SanadTime
                End Get
                Set(ByVal Value As String)
                    M_SanadTime = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' Set independently of ConfirmUserFullName and ConfirmIP. A row can carry a
            ''' confirmation time with no user name or address, or the reverse.
            ''' </summary>
            Private M_ConfirmDateAndTime As String
            Public Property ConfirmDateAndTime() As String
                Get
                    Return M_ConfirmDateAndTime
                End Get
                Set(ByVal Value As String)
                    M_ConfirmDateAndTime = Value
                End Set
            End Property
                                             
            Private M_ConfirmUserFullName As String
            Public Property ConfirmUserFullName() As String
                Get
                    Return M_ConfirmUserFullName
                End Get
                Set(ByVal Value As String)
                    M_ConfirmUserFullName = Value
                End Set
            End Property
                                             
            ''' <summary>
            ''' Stored as given text; nothing here checks its form.
            ''' </summary>
            Private M_ConfirmIP As String
            Public Property ConfirmIP() As String
                Get
                    Return M_ConfirmIP
                End Get
                Set(ByVal Value As String)
                    M_ConfirmIP = Value
                End Set
            End Property
                                             
            Private M_FishNO As Decimal
            ''' <summary>
            ''' Decimal keeps long digit runs exact. For example, 12345678901234567890 fits here but
            ''' is too large for Long. Its column is numeric, visible and not a foreign key.
            ''' </summary>
            Public Property FishNO() As Decimal
                Get
                    Return M_FishNO
                End Get
                Set(ByVal Value As Decimal)
                    M_FishNO = Value
                End Set
            End Property
                                                     
            Private M_MW_Validation As Short
            ''' <summary>
            ''' Short, so values beyond 32,767 cannot be stored. Its column is a visible numeric
            ''' foreign key shown in the grid.
            ''' </summary>
            Public Property MW_Validation() As Short
                Get
                    Return M_MW_Validation
                End Get
                Set(ByVal Value As Short)
                    M_MW_Validation = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' UnValidDateTime and UnValidComment are set independently of MW_Validation. Nothing
            ''' in this class keeps the three in step.
            ''' </summary>
            Private M_UnValidDateTime As String
            Public Property UnValidDateTime() As String
                Get
                    Return M_UnValidDateTime
                End Get
                Set(ByVal Value As String)
                    M_UnValidDateTime = Value
                End Set
            End Property
                                             
            Private M_UnValidComment As String
            ''' <summary>
            ''' Free text, Nothing until set, and nothing here limits its length.
            ''' </summary>
            Public Property UnValidComment() As String
                Get
                    Return M_UnValidComment
                End Get
                Set(ByVal Value As String)
                    M_UnValidComment = Value
                End Set
            End Property
                                             
            Private M_ESISanadSettingSplit As Integer
            ''' <summary>
            ''' Integer, unlike the Decimal keys. Its column is hidden but is still flagged as a
            ''' numeric foreign key.
            ''' </summary>
            Public Property ESISanadSettingSplit() As Integer
                Get
                    Return M_ESISanadSettingSplit
                End Get
                Set(ByVal Value As Integer)
                    M_ESISanadSettingSplit = Value
                End Set
            End Property
                                                     
            Private M_MemberCoreActivityID As Decimal
            ''' <summary>
            ''' Decimal, but its column is hidden and, unlike ProjectNIDCopy, ESISanadSettingSplit
            ''' and BI_TariffGroupProject, not flagged as a foreign key.
            ''' </summary>
            Public Property MemberCoreActivityID() As Decimal
                Get
                    Return M_MemberCoreActivityID
                End Get
                Set(ByVal Value As Decimal)
                    M_MemberCoreActivityID = Value
                End Set
            End Property
                                                     
            Private M_BI_TariffGroupProject As Integer
            ''' <summary>
            ''' Integer. Its OwnerSanad column is hidden and flagged as a foreign key.
            ''' </summary>
            Public Property BI_TariffGroupProject() As Integer
                Get
                    Return M_BI_TariffGroupProject
                End Get
                Set(ByVal Value As Integer)
                    M_BI_TariffGroupProject = Value
                End Set
            End Property
                                                     
            Private M_PayValue As Integer
            ''' <summary>
            ''' Same Integer limit as SavadValue. Nothing here relates the two amounts, so PayValue
            ''' may be larger than, smaller than or equal to SavadValue.
            ''' </summary>
            Public Property PayValue() As Integer
                Get
                    Return M_PayValue
                End Get
                Set(ByVal Value As Integer)
                    M_PayValue = Value
                End Set
            End Property
                                                     
End Class

''' <summary>
''' Descriptor for the OwnerSanad table, with one ClsColumn per entity property in the same order as
''' the entity above. A column added to one class has to be added to the other by hand.
''' </summary>
Public Class OwnerSanad
    Inherits BaseDataInfo
    ''' <summary>
    ''' Field initializers run before the body of Sub New, so each property returns a live ClsColumn
    ''' when the constructor configures it.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' Each field gets its own New ClsColumn, so configuring one column in Sub New leaves every
    ''' other column's settings alone.
    ''' </summary>
    Private M_Description As New ClsColumn
    Private M_ProjectNID As New ClsColumn
    Private M_ProjectNIDCopy As New ClsColumn
    Private M_MemberCore As New ClsColumn
    Private M_SanadDate As New ClsColumn
    Private M_SavadValue As New ClsColumn
    Private M_MW_MemberCourse As New ClsColumn
    Private M_MW_MemberTask As New ClsColumn
    Private M_PrintDateTime As New ClsColumn
    Private M_SanadTime As New ClsColumn
    Private M_ConfirmDateAndTime As New ClsColumn
    Private M_ConfirmUserFullName As New ClsColumn
    Private M_ConfirmIP As New ClsColumn
    Private M_FishNO As New ClsColumn
    Private M_MW_Validation As New ClsColumn
    Private M_UnValidDateTime As New ClsColumn
    Private M_UnValidComment As New ClsColumn
    Private M_ESISanadSettingSplit As New ClsColumn
    Private M_MemberCoreActivityID As New ClsColumn
    Private M_BI_TariffGroupProject As New ClsColumn
    Private M_PayValue As New ClsColumn

    ''' <summary>
    ''' These setters replace the whole ClsColumn. A replacement does not carry the names and flags
    ''' assigned in Sub New.
    ''' </summary>
    Public Property ID As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            ' Accepts Nothing. After that, any code that reads a member of ID, such as ID.Visible,
            ' throws NullReferenceException.
            M_ID = value
        End Set
    End Property

    Public Property Description As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Public Property ProjectNID As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property
    Public Property ProjectNIDCopy As ClsColumn
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNIDCopy = value
        End Set
    End Property
    Public Property MemberCore As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property
    Public Property SanadDate As ClsColumn
        Get
            Return M_SanadDate
        End Get
        Set(ByVal value As ClsColumn)
            M_SanadDate = value
        End Set
    End Property
    Public Property SavadValue As ClsColumn
        Get
            Return M_SavadValue
        End Get
        Set(ByVal value As ClsColumn)
            M_SavadValue = value
        End Set
    End Property
    Public Property MW_MemberCourse As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
        End Set
    End Property
    Public Property MW_MemberTask As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberTask = value
        End Set
    End Property
    Public Property PrintDateTime As ClsColumn
        Get
            Return M_PrintDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_PrintDateTime = value
        End Set
    End Property
    Public Property SanadTime As ClsColumn
        Get
            Return M_SanadTime
        End Get
        Set(ByVal value As ClsColumn)
            M_SanadTime = value
        End Set
    End Property
    Public Property ConfirmDateAndTime As ClsColumn
        Get
            Return M_ConfirmDateAndTime
        End Get
        Set(ByVal value As ClsColumn)
            M_ConfirmDateAndTime = value
        End Set
    End Property
    Public Property ConfirmUserFullName As ClsColumn
        Get
            Return M_ConfirmUserFullName
        End Get
        Set(ByVal value As ClsColumn)
            M_ConfirmUserFullName = value
        End Set
    End Property
    Public Property ConfirmIP As ClsColumn
        Get
            Return M_ConfirmIP
        End Get
        Set(ByVal value As ClsColumn)
            M_ConfirmIP = value
        End Set
    End Property
    Public Property FishNO As ClsColumn
        Get
            Return M_FishNO
        End Get
        Set(ByVal value As ClsColumn)
            M_FishNO = value
        End Set
    End Property
    Public Property MW_Validation As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property
    Public Property UnValidDateTime As ClsColumn
        Get
            Return M_UnValidDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_UnValidDateTime = value
        End Set
    End Property
    Public Property UnValidComment As ClsColumn
        Get
            Return M_UnValidComment
        End Get
        Set(ByVal value As ClsColumn)
            M_UnValidComment = value
        End Set
    End Property
    Public Property ESISanadSettingSplit As ClsColumn
        Get
            Return M_ESISanadSettingSplit
        End Get
        Set(ByVal value As ClsColumn)
            M_ESISanadSettingSplit = value
        End Set
    End Property
    Public Property MemberCoreActivityID As ClsColumn
        Get
            Return M_MemberCoreActivityID
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreActivityID = value
        End Set
    End Property
    Public Property BI_TariffGroupProject As ClsColumn
        Get
            Return M_BI_TariffGroupProject
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_TariffGroupProject = value
        End Set
    End Property
    Public Property PayValue As ClsColumn
        Get
            Return M_PayValue
        End Get
        Set(ByVal value As ClsColumn)
            M_PayValue = value
        End Set
    End Property

    ''' <summary>
    ''' The BaseDataInfo constructor runs before this body. Setting Item to Nothing after each block
    ''' drops only the local reference; the column stays held by its property.
    ''' </summary>
    Sub New()
        ' Item is one scratch variable reused for every block. Each block writes ColEngName,
        ' ColFrsName, Visible, DefineType and IsForignKey, and 13 of the 22 blocks also set
        ' ShowInGrid.
        Dim Item As ClsColumn = ID
        ' In every block, ColEngName repeats the entity property name character for character.
        ' That string is the only link shown here between a column and its OwnerSanadEntity
        ' property.
        Item.ColEngName = "ID"
        Item.ColFrsName = "ID"
        ' Hidden only until SetSetting runs at the end of the constructor.
        Item.Visible = False
        ' Only two DefineType values appear: numeric for every Decimal, Integer and Short entity
        ' property, and string for every String one. A new column needs the value that matches its
        ' entity type.
        Item.DefineType = "numeric"
        Item.IsForignKey = False
        Item = Nothing


        ' First visible column: it has a label, is shown in the grid, is a plain string and is not
        ' a key.
        Item = Description
        Item.ColEngName = "Description"
        Item.ColFrsName = "عنوان"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing

        ' One of 8 columns flagged as a foreign key, and every one of those 8 is numeric.
        Item = ProjectNID
        Item.ColEngName = "ProjectNID"
        Item.ColFrsName = "بنا"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = True
        Item = Nothing

        ' Hidden, yet flagged as a foreign key. ProjectNIDCopy, PrintDateTime, ConfirmIP, FishNO,
        ' ESISanadSettingSplit and MemberCoreActivityID use the English name as their label.
        ' PrintDateTime and FishNO are still Visible, so a screen that reads ColFrsName gets the
        ' English name for them.
        Item = ProjectNIDCopy
        Item.ColEngName = "ProjectNIDCopy"
        Item.ColFrsName = "ProjectNIDCopy"
        Item.Visible = False
        Item.DefineType = "numeric"
        Item.IsForignKey = True
        Item = Nothing

        ' Visible numeric foreign key like ProjectNID, and the entity stores it as Decimal too.
        Item = MemberCore
        Item.ColEngName = "MemberCore"
        Item.ColFrsName = "عضو"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = True
        Item = Nothing


        ' Declared as string type, so the descriptor marks no date type for this column.
        Item = SanadDate
        Item.ColEngName = "SanadDate"
        Item.ColFrsName = "تاريخ سند"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing


        ' Numeric amount column, visible and in the grid, not a key. The entity type behind it is
        ' Integer.
        Item = SavadValue
        Item.ColEngName = "SavadValue"
        Item.ColFrsName = "مبلغ سند"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = False
        Item = Nothing


        ' Numeric foreign key whose entity property is Short, so the same numeric type here covers
        ' a narrower range than ProjectNID's Decimal.
        Item = MW_MemberCourse
        Item.ColEngName = "MW_MemberCourse"
        Item.ColFrsName = "رشته"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = True
        Item = Nothing


        Item = MW_MemberTask
        Item.ColEngName = "MW_MemberTask"
        Item.ColFrsName = "صلاحیت"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = True
        Item = Nothing

        ' PrintDateTime, SanadTime and FishNO are Visible but do not set ShowInGrid, so they keep
        ' ClsColumn's initial value for it.
        Item = PrintDateTime
        Item.ColEngName = "PrintDateTime"
        Item.ColFrsName = "PrintDateTime"
        Item.Visible = True
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing

        ' Its partner SanadDate is set to show in the grid, while this block leaves ShowInGrid
        ' unset. The two halves of the document time may therefore be configured differently for
        ' the grid.
        Item = SanadTime
        Item.ColEngName = "SanadTime"
        Item.ColFrsName = "ساعت سند"
        Item.Visible = True
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing

        ' Visible in the grid with a label of its own, though it holds both date and time in one
        ' string.
        Item = ConfirmDateAndTime
        Item.ColEngName = "ConfirmDateAndTime"
        Item.ColFrsName = "تاریخ پرداخت"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing

        Item = ConfirmUserFullName
        Item.ColEngName = "ConfirmUserFullName"
        Item.ColFrsName = "کاربرتایید"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing

        ' Hidden, plain string, not a key, with ShowInGrid left unset.
        Item = ConfirmIP
        Item.ColEngName = "ConfirmIP"
        Item.ColFrsName = "ConfirmIP"
        Item.Visible = False
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing

        ' Numeric but not a foreign key, unlike the Decimal columns ProjectNID and MemberCore.
        Item = FishNO
        Item.ColEngName = "FishNO"
        Item.ColFrsName = "FishNO"
        Item.Visible = True
        Item.DefineType = "numeric"
        Item.IsForignKey = False
        Item = Nothing

        ' Numeric foreign key shown in the grid. UnValidDateTime and UnValidComment below are
        ' separate string columns and are also visible.
        Item = MW_Validation
        Item.ColEngName = "MW_Validation"
        Item.ColFrsName = "اعتبار"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = True
        Item = Nothing

        Item = UnValidDateTime
        Item.ColEngName = "UnValidDateTime"
        Item.ColFrsName = "تاریخ ابطال"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing

        ' Shares the label "توضیح" with the Comment column of PaidProjectNIDInMetraj. Only
        ' ColEngName tells them apart.
        Item = UnValidComment
        Item.ColEngName = "UnValidComment"
        Item.ColFrsName = "توضیح"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing

        ' Hidden numeric foreign key. It is the Integer-typed counterpart of ProjectNIDCopy's
        ' hidden Decimal key.
        Item = ESISanadSettingSplit
        Item.ColEngName = "ESISanadSettingSplit"
        Item.ColFrsName = "ESISanadSettingSplit"
        Item.Visible = False
        Item.DefineType = "numeric"
        Item.IsForignKey = True
        Item = Nothing

        ' Hidden and not a key. When this body ends, it is one of six hidden columns, with ID,
        ' ProjectNIDCopy, ConfirmIP, ESISanadSettingSplit and BI_TariffGroupProject. Five stay
        ' hidden after SetSetting makes ID visible.
        Item = MemberCoreActivityID
        Item.ColEngName = "MemberCoreActivityID"
        Item.ColFrsName = "MemberCoreActivityID"
        Item.Visible = False
        Item.DefineType = "numeric"
        Item.IsForignKey = False
        Item = Nothing

        ' Hidden and flagged as a foreign key, while PayValue below is visible and shown in the
        ' grid.
        Item = BI_TariffGroupProject
        Item.ColEngName = "BI_TariffGroupProject"
        Item.ColFrsName = "تعرفه"
        Item.Visible = False
        Item.DefineType = "numeric"
        Item.IsForignKey = True
        Item = Nothing

        ' When this block ends, 16 columns are visible and 13 have ShowInGrid set to True.
        ' SetSetting then brings the visible count to 17 without adding to the grid.
        Item = PayValue
        Item.ColEngName = "PayValue"
        Item.ColFrsName = "مبلغ پایه تعرفه"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = False
        Item = Nothing

        ' Must stay last because it overrides the ID block above. ID ends with Visible True and
        ' ShowInGrid False.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Touches only ID, so every other column keeps what its block in Sub New set. The two
    ''' assignments are independent, so their order on the line does not matter, and calling it
    ''' again gives the same result because it only sets fixed values.
    ''' </summary>
    Private Sub SetSetting()
        ' Final state for ID: visible, but kept out of the grid.
        ID.ShowInGrid = False : ID.Visible = True

    End Sub

End Class
