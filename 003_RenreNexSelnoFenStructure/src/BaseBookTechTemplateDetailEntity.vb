''' <summary>
''' Value holder for one BaseBookTechTemplateDetail row: its question text, score and group
''' reference, plus who created and modified it and when. TbName defaults to the matching table, and
''' nothing is validated.
''' </summary>
Public Class BaseBookTechTemplateDetailEntity


   Public Sub New()

   End Sub


   Private M_TbName As String = "dbo.BaseBookTechTemplateDetail"
   Public Property TbName() As String
      Get
         Return M_TbName
      End Get
      Set(ByVal value As String)
         M_TbName = value
      End Set
   End Property

   Private M_ID As Decimal
   Public Property ID() As Decimal
      Get
         Return M_ID
      End Get
      Set(ByVal value As Decimal)
         M_ID = value
      End Set
   End Property

   ''' <summary>
   ''' Decimal, the same type as BaseBookTechTemplateGroupEntity.ID, so that value can be assigned
   ''' without conversion.
   ''' </summary>
   Private M_BaseBookTechTemplateGroup As Decimal
   Public Property BaseBookTechTemplateGroup() As Decimal
      Get
         Return M_BaseBookTechTemplateGroup
      End Get
      Set(ByVal value As Decimal)
         M_BaseBookTechTemplateGroup = value
      End Set
   End Property

   Private M_QuestionTitle As String
   Public Property QuestionTitle() As String
      Get
         Return M_QuestionTitle
      End Get
      Set(ByVal value As String)
         M_QuestionTitle = value
      End Set
   End Property

   ''' <summary>
   ''' Modifier and Creator are Int32 here though the ID and group reference are Decimal.
   ''' </summary>
   Private M_Modifier As Int32
   Public Property Modifier() As Int32
      Get
         Return M_Modifier
      End Get
      Set(ByVal value As Int32)
         M_Modifier = value
      End Set
   End Property

   Private M_ModifiedDate As String
   Public Property ModifiedDate() As String
      Get
         Return M_ModifiedDate
      End Get
      Set(ByVal value As String)
         M_ModifiedDate = value
      End Set
   End Property

   Private M_Creator As Int32
   Public Property Creator() As Int32
      Get
         Return M_Creator
      End Get
      Set(ByVal value As Int32)
         M_Creator = value
      End Set
   End Property

   Private M_CreatedDate As String
   Public Property CreatedDate() As String
      Get
         Return M_CreatedDate
      End Get
      Set(ByVal value As String)
         M_CreatedDate = value
      End Set
   End Property

   ''' <summary>
   ''' Double rather than Decimal, so a score such as 0.1 is stored in binary floating point and
   ''' sums of scores may carry small rounding errors.
   ''' </summary>
   Private M_Score As Double
   Public Property Score() As Double
      Get
         Return M_Score
      End Get
      Set(ByVal value As Double)
         M_Score = value
      End Set
   End Property


End Class
