''' <summary>
''' Column metadata for BaseBookTechTemplateDetail rows, each carrying a question title and a score
''' and pointing to a group through its BaseBookTechTemplateGroup column. The constructor makes
''' every column visible and shown in the grid with a Persian label. SetSetting then takes ID out of
''' the grid while keeping it visible. The group, Modifier and Creator columns are flagged as
''' foreign keys.
''' </summary>
Public Class BaseBookTechTemplateDetail

   Inherits BaseDataInfo

#Region "Columns Type Defined "


   Private M_ID As New ClsColumn
   Public Property ID() As ClsColumn
      Get
         Return M_ID
      End Get
      Set(ByVal value As ClsColumn)
         M_ID = value
      End Set
   End Property

   ''' <summary>
   ''' Flagged as a foreign key below; in the entity class it is Decimal, the same type as
   ''' BaseBookTechTemplateGroupEntity.ID.
   ''' </summary>
   Private M_BaseBookTechTemplateGroup As New ClsColumn
   Public Property BaseBookTechTemplateGroup() As ClsColumn
      Get
         Return M_BaseBookTechTemplateGroup
      End Get
      Set(ByVal value As ClsColumn)
         M_BaseBookTechTemplateGroup = value
      End Set
   End Property

   Private M_QuestionTitle As New ClsColumn
   Public Property QuestionTitle() As ClsColumn
      Get
         Return M_QuestionTitle
      End Get
      Set(ByVal value As ClsColumn)
         M_QuestionTitle = value
      End Set
   End Property

   Private M_Modifier As New ClsColumn
   Public Property Modifier() As ClsColumn
      Get
         Return M_Modifier
      End Get
      Set(ByVal value As ClsColumn)
         M_Modifier = value
      End Set
   End Property

   Private M_ModifiedDate As New ClsColumn
   Public Property ModifiedDate() As ClsColumn
      Get
         Return M_ModifiedDate
      End Get
      Set(ByVal value As ClsColumn)
         M_ModifiedDate = value
      End Set
   End Property

   Private M_Creator As New ClsColumn
   Public Property Creator() As ClsColumn
      Get
         Return M_Creator
      End Get
      Set(ByVal value As ClsColumn)
         M_Creator = value
      End Set
   End Property

   Private M_CreatedDate As New ClsColumn
   Public Property CreatedDate() As ClsColumn
      Get
         Return M_CreatedDate
      End Get
      Set(ByVal value As ClsColumn)
         M_CreatedDate = value
      End Set
   End Property

   ''' <summary>
   ''' Tagged numeric in the metadata, while the entity class stores it as Double, so fractional
   ''' scores are kept.
   ''' </summary>
   Private M_Score As New ClsColumn
   Public Property Score() As ClsColumn
      Get
         Return M_Score
      End Get
      Set(ByVal value As ClsColumn)
         M_Score = value
      End Set
   End Property


#End Region
#Region "Consstructor"
   ''' <summary>
   ''' Every column after ID sets both Visible and ShowInGrid to True, so all of them appear in the
   ''' grid.
   ''' </summary>
   Public Sub New()

      With ID
         .ColEngName = "ID"
         .ColFrsName = "ID"
         .Visible = False
         .DefineType = "numeric"
         .IsForignKey = False
      End With
      With BaseBookTechTemplateGroup
         .ColEngName = "BaseBookTechTemplateGroup"
         .ColFrsName = "گروه"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "numeric"
         .IsForignKey = True
      End With
      With QuestionTitle
         .ColEngName = "QuestionTitle"
         .ColFrsName = "سوال"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "string"
         .IsForignKey = False
      End With
      ' Here both Modifier and Creator are flagged as foreign keys, whereas
      ' ApplicationSettingEvent flags only Modifier.
      With Modifier
         .ColEngName = "Modifier"
         .ColFrsName = "کاربرویرایش"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "numeric"
         .IsForignKey = True
      End With
      With ModifiedDate
         .ColEngName = "ModifiedDate"
         .ColFrsName = "تاریشخ ویرایش"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "string"
         .IsForignKey = False
      End With
      With Creator
         .ColEngName = "Creator"
         .ColFrsName = "ثبت کننده"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "numeric"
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
      With Score
         .ColEngName = "Score"
         .ColFrsName = "امتیاز"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "numeric"
         .IsForignKey = False
      End With

      ' Must follow the With blocks: it resets ID to Visible = True and ShowInGrid = False after
      ' the block above set Visible = False.
      SetSetting()
   End Sub

   Private Sub SetSetting()
      ID.ShowInGrid = False
      ID.Visible = True
   End Sub
#End Region
End Class
