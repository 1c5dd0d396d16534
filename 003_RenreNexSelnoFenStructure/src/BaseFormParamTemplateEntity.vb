''' <summary>
''' Value holder for one BaseFormParamTemplate row: a description, an Int16 MW_ParamType code, a
''' free-text ParamOption and a Decimal BaseFormTemplate value, with TbName naming its table.
''' </summary>
Public Class BaseFormParamTemplateEntity


   Public Sub New()

   End Sub


   Private M_TbName As String = "dbo.BaseFormParamTemplate"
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
   ''' Decimal, matching the type of this entity's ID.
   ''' </summary>
   Private M_BaseFormTemplate As Decimal
   Public Property BaseFormTemplate() As Decimal
      Get
         Return M_BaseFormTemplate
      End Get
      Set(ByVal value As Decimal)
         M_BaseFormTemplate = value
      End Set
   End Property

   Private M_Description As String
   Public Property Description() As String
      Get
         Return M_Description
      End Get
      Set(ByVal value As String)
         M_Description = value
      End Set
   End Property

   Private M_MW_ParamType As Int16
   Public Property MW_ParamType() As Int16
      Get
         Return M_MW_ParamType
      End Get
      Set(ByVal value As Int16)
         M_MW_ParamType = value
      End Set
   End Property

   ''' <summary>
   ''' Free text with no parsing here; whatever structure the option string has is left to the code
   ''' that reads it.
   ''' </summary>
   Private M_ParamOption As String
   Public Property ParamOption() As String
      Get
         Return M_ParamOption
      End Get
      Set(ByVal value As String)
         M_ParamOption = value
      End Set
   End Property


End Class
