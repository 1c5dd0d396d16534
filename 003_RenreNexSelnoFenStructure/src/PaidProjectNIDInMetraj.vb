''' <summary>
''' Two classes that describe the same database table in different ways.
''' PaidProjectNIDInMetrajEntity is a plain value holder: one field per column plus a settable table
''' name. PaidProjectNIDInMetraj, a BaseDataInfo subclass, instead holds a ClsColumn descriptor per
''' column. Its constructor gives each descriptor an English name, a display label, visibility, grid
''' flag, SQL-side type and foreign-key flag, then SetSetting overrides some of the ID settings. The
''' descriptor class also covers TotalMetrajProjectNID, MW_PaidMetrajType, RefNoBefore and ReqDate,
''' which the entity has no property for, so code pairing the two classes by name cannot assume a
''' one-to-one match.
''' </summary>
Public Class PaidProjectNIDInMetrajEntity 
        ''' <summary>
        ''' The table name defaults to the schema-qualified "dbo.PaidProjectNIDInMetraj". The public
        ''' setter lets a caller point the same entity at another table name; nothing checks the new
        ''' value.
        ''' </summary>
        Private M_TbName As String = "dbo.PaidProjectNIDInMetraj"
        Public Property TbName() As String
            Get
                Return Me.M_TbName
            End Get
            Set(ByVal value As String)
                Me.M_TbName = value
            End Set
        End Property
                                             
            ''' <summary>
            ''' The key is held as Decimal rather than Integer, so it can carry the full range of a
            ''' SQL numeric key. A fresh entity holds 0 here until a value is assigned.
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
            ''' The ProjectNID value uses Decimal, matching the ID type, so values can be copied
            ''' between the two without conversion.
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
            ''' MetrajPaid is a Double, so fractional amounts are kept, with the usual binary
            ''' rounding of Double. An unset entity reports 0, which cannot be told apart from a
            ''' stored zero.
            ''' </summary>
            Private M_MetrajPaid As Double
            Public Property MetrajPaid() As Double
                Get
                    Return M_MetrajPaid
                End Get
                Set(ByVal Value As Double)
                    M_MetrajPaid = Value
                End Set
            End Property
                                                     
            Private M_Modifier As Integer
            Public Property Modifier() As Integer
                Get
                    Return M_Modifier
                End Get
                Set(ByVal Value As Integer)
                    M_Modifier = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' The modification timestamp is kept as a String, not a Date. No parsing or format
            ''' check happens here, so whatever text the caller or data layer supplies is stored as
            ''' given, and Nothing when unset.
            ''' </summary>
            Private M_ModifiedDate As String
            Public Property ModifiedDate() As String
                Get
                    Return M_ModifiedDate
                End Get
                Set(ByVal Value As String)
                    M_ModifiedDate = Value
                End Set
            End Property
                                             
            Private M_Creator As Integer
            Public Property Creator() As Integer
                Get
                    Return M_Creator
                End Get
                Set(ByVal Value As Integer)
                    M_Creator = Value
                End Set
            End Property
                                                     
            ''' <summary>
            ''' The creation date is also a String with no format rule, like ModifiedDate; the two
            ''' are not kept in any order by this class.
            ''' </summary>
            Private M_CreatedDate As String
            Public Property CreatedDate() As String
                Get
                    Return M_CreatedDate
                End Get
                Set(ByVal Value As String)
                    M_CreatedDate = Value
                End Set
            End Property
                                             
            Private M_Comment As String
            Public Property Comment() As String
                Get
                    Return M_Comment
                End Get
                Set(ByVal Value As String)
                    M_Comment = Value
                End Set
            End Property
                                             
End Class
''' <summary>
''' Column-descriptor counterpart of the entity. Each property returns a ClsColumn created when the
''' instance is built, and New fills in every descriptor's metadata before returning.
''' </summary>
Public Class PaidProjectNIDInMetraj
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each field is initialised with As New, so every descriptor exists before the constructor
    ''' body runs and the property reads in New return a live object rather than Nothing.
    ''' </summary>
    Private M_ID As New ClsColumn
    Private M_ProjectNID As New ClsColumn
    Private M_TotalMetrajProjectNID As New ClsColumn
    Private M_MW_PaidMetrajType As New ClsColumn
    Private M_RefNoBefore As New ClsColumn
    Private M_ReqDate As New ClsColumn
    Private M_MetrajPaid As New ClsColumn
    Private M_Modifier As New ClsColumn
    Private M_ModifiedDate As New ClsColumn
    Private M_Creator As New ClsColumn
    Private M_CreatedDate As New ClsColumn
    Private M_Comment As New ClsColumn

    ''' <summary>
    ''' The setters let a caller swap a whole descriptor. A replacement carries only the settings it
    ''' already has, not the ones New applied to the original.
    ''' </summary>
    Public Property ID As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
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
    Public Property TotalMetrajProjectNID As ClsColumn
        Get
            Return M_TotalMetrajProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_TotalMetrajProjectNID = value
        End Set
    End Property

    Public Property MW_PaidMetrajType As ClsColumn
        Get
            Return M_MW_PaidMetrajType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_PaidMetrajType = value
        End Set
    End Property

    Public Property RefNoBefore As ClsColumn
        Get
            Return M_RefNoBefore
        End Get
        Set(ByVal value As ClsColumn)
            M_RefNoBefore = value
        End Set
    End Property

    Public Property ReqDate As ClsColumn
        Get
            Return M_ReqDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ReqDate = value
        End Set
    End Property

    Public Property MetrajPaid As ClsColumn
        Get
            Return M_MetrajPaid
        End Get
        Set(ByVal value As ClsColumn)
            M_MetrajPaid = value
        End Set
    End Property

    Public Property Modifier As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    Public Property ModifiedDate As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    Public Property Creator As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    Public Property CreatedDate As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    Public Property Comment As ClsColumn
        Get
            Return M_Comment
        End Get
        Set(ByVal value As ClsColumn)
            M_Comment = value
        End Set
    End Property


    ''' <summary>
    ''' Every descriptor is configured in turn through one reusable local, Item. For each block, the
    ''' property named at its top is read into Item, and its ColEngName, ColFrsName, Visible,
    ''' DefineType and IsForignKey settings are assigned. Most blocks also set ShowInGrid.
    ''' </summary>
    Sub New()
        ' ID is marked hidden and numeric here, but SetSetting at the end of New changes Visible
        ' again, so the final state comes from that later call.
        Dim Item As ClsColumn = ID
        Item.ColEngName = "ID"
        Item.ColFrsName = "ID"
        Item.Visible = False
        Item.DefineType = "numeric"
        Item.IsForignKey = False
        ' Clearing the local only ends this block's use of Item. The descriptor is still held by
        ' M_ID, and the next block reassigns Item anyway.
        Item = Nothing


        ' ProjectNID is flagged as a foreign key, as are MW_PaidMetrajType and Creator below;
        ' every other column in this constructor is set with IsForignKey = False.
        Item = ProjectNID
        Item.ColEngName = "ProjectNID"
        Item.ColFrsName = "بنا"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = True
        Item = Nothing

        Item = MetrajPaid
        Item.ColEngName = "MetrajPaid"
        Item.ColFrsName = "متراژکاهش"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = False
        Item = Nothing

        ' TotalMetrajProjectNID is configured in the same way as MetrajPaid (visible, in grid,
        ' numeric, not a key), but the entity class has no matching property.
        Item = TotalMetrajProjectNID
        Item.ColEngName = "TotalMetrajProjectNID"
        Item.ColFrsName = "متراژکل"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = False
        Item = Nothing

        Item = MW_PaidMetrajType
        Item.ColEngName = "MW_PaidMetrajType"
        Item.ColFrsName = "نوع"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = True
        Item = Nothing

        Item = RefNoBefore
        Item.ColEngName = "RefNoBefore"
        Item.ColFrsName = "ش.درخواست"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = False
        Item = Nothing

        ' ReqDate is given DefineType "numeric", unlike ModifiedDate and CreatedDate below, which
        ' use "string".
        Item = ReqDate
        Item.ColEngName = "ReqDate"
        Item.ColFrsName = "تاریخ درخواست"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = False
        Item = Nothing

        ' Modifier, ModifiedDate and CreatedDate set Visible but never assign ShowInGrid, so their
        ' grid flag stays at whatever a new ClsColumn holds by default.
        Item = Modifier
        Item.ColEngName = "Modifier"
        Item.ColFrsName = "ویرایشگر"
        Item.Visible = True
        Item.DefineType = "numeric"
        Item.IsForignKey = False
        Item = Nothing

        Item = ModifiedDate
        Item.ColEngName = "ModifiedDate"
        Item.ColFrsName = "تاریخ ویرایش"
        Item.Visible = True
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing

        Item = Creator
        Item.ColEngName = "Creator"
        Item.ColFrsName = "کاربرثبت"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "numeric"
        Item.IsForignKey = True
        Item = Nothing

        Item = CreatedDate
        Item.ColEngName = "CreatedDate"
        Item.ColFrsName = "تاریخ ثبت"
        Item.Visible = True
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing

        Item = Comment
        Item.ColEngName = "Comment"
        Item.ColFrsName = "توضیح"
        Item.Visible = True
        Item.ShowInGrid = True
        Item.DefineType = "string"
        Item.IsForignKey = False
        Item = Nothing

        ' SetSetting must run after the blocks above, because it overwrites values they set.
        ' Moving it earlier would let the ID block's Visible = False win.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Applies the final overrides to the ID column once all descriptors are configured.
    ''' </summary>
    Private Sub SetSetting()
        ' Trace for ID: the constructor block sets Visible = False, then this line sets ShowInGrid
        ' = False and Visible = True. The descriptor ends up visible but kept out of the grid.
        ID.ShowInGrid = False : ID.Visible = True

    End Sub

End Class
