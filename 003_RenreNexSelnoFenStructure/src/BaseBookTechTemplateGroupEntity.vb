''' <summary>
''' Value holder for one BaseBookTechTemplateGroup row, with properties named after the same columns
''' as the metadata class and TbName for the table. The MW_ fields are Int16 codes, ID is Decimal,
''' Modifier and Creator are Int32, and the dates are strings. Nothing is checked or converted here.
''' </summary>
Public Class BaseBookTechTemplateGroupEntity


   Public Sub New()

   End Sub


   ''' <summary>
   ''' Per-instance default; changing it on one entity leaves others pointing at the default table.
   ''' </summary>
   Private M_TbName As String = "dbo.BaseBookTechTemplateGroup"
   Public Property TbName() As String
      Get
         Return M_TbName
      End Get
      Set(ByVal value As String)
         M_TbName = value
      End Set
   End Property

   ''' <summary>
   ''' Decimal ID; BaseBookTechTemplateDetailEntity.BaseBookTechTemplateGroup uses the same type.
   ''' </summary>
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
   ''' All six MW_ fields are Int16, so each accepts -32768 to 32767 and an unset field reads as 0;
   ''' a code of 0 cannot be told apart from no value.
   ''' </summary>
   Private M_MW_MemberTask As Int16
   Public Property MW_MemberTask() As Int16
      Get
         Return M_MW_MemberTask
      End Get
      Set(ByVal value As Int16)
         M_MW_MemberTask = value
      End Set
   End Property

   Private M_MW_MemberCourse As Int16
   Public Property MW_MemberCourse() As Int16
      Get
         Return M_MW_MemberCourse
      End Get
      Set(ByVal value As Int16)
         M_MW_MemberCourse = value
      End Set
   End Property

   Private M_MW_Validation As Int16
   Public Property MW_Validation() As Int16
      Get
         Return M_MW_Validation
      End Get
      Set(ByVal value As Int16)
         M_MW_Validation = value
      End Set
   End Property

   ''' <summary>
   ''' The only text field besides the two dates; it holds Nothing until assigned.
   ''' </summary>
   Private M_Description As String
   Public Property Description() As String
      Get
         Return M_Description
      End Get
      Set(ByVal value As String)
         M_Description = value
      End Set
   End Property

   Private M_MW_BookTechHasScore As Int16
   Public Property MW_BookTechHasScore() As Int16
      Get
         Return M_MW_BookTechHasScore
      End Get
      Set(ByVal value As Int16)
         M_MW_BookTechHasScore = value
      End Set
   End Property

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

   ''' <summary>
   ''' Held as String like ModifiedDate, so no date format is enforced.
   ''' </summary>
   Private M_CreatedDate As String
   Public Property CreatedDate() As String
      Get
         Return M_CreatedDate
      End Get
      Set(ByVal value As String)
         M_CreatedDate = value
      End Set
   End Property

   Private M_MW_BaseBookTechTemplateType As Int16
   Public Property MW_BaseBookTechTemplateType() As Int16
      Get
         Return M_MW_BaseBookTechTemplateType
      End Get
      Set(ByVal value As Int16)
         M_MW_BaseBookTechTemplateType = value
      End Set
   End Property

   Private M_MW_FloorType As Int16
   Public Property MW_FloorType() As Int16
      Get
         Return M_MW_FloorType
      End Get
      Set(ByVal value As Int16)
         M_MW_FloorType = value
      End Set
   End Property


End Class
