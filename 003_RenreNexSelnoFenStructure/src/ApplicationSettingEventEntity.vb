''' <summary>
''' Value holder for one application setting event row, with TbName naming its table and one
''' property per stored field. Its property names match ColEngName strings in
''' ApplicationSettingEvent. Values are only stored and returned, with no checks.
''' </summary>
Public Class ApplicationSettingEventEntity


   Public Sub New()

   End Sub


   Private M_TbName As String = "dbo.ApplicationSettingEvent"
   Public Property TbName() As String
      Get
         Return M_TbName
      End Get
      Set(ByVal value As String)
         M_TbName = value
      End Set
   End Property

   ''' <summary>
   ''' Decimal ID, as is ApplicationSettingEventHistory, so both reads return 0 when unset.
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
   ''' Int16 holds the status code; assigning a value outside -32768 to 32767 fails with an overflow
   ''' in VB's checked conversion.
   ''' </summary>
   Private M_MW_SmsStatuse As Int16
   Public Property MW_SmsStatuse() As Int16
      Get
         Return M_MW_SmsStatuse
      End Get
      Set(ByVal value As Int16)
         M_MW_SmsStatuse = value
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

   ''' <summary>
   ''' Dates are kept as String, so their format is whatever the caller writes; nothing here parses
   ''' or checks them.
   ''' </summary>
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

   Private M_UserComment As String
   Public Property UserComment() As String
      Get
         Return M_UserComment
      End Get
      Set(ByVal value As String)
         M_UserComment = value
      End Set
   End Property

   Private M_ApplicationSettingEventHistory As Decimal
   Public Property ApplicationSettingEventHistory() As Decimal
      Get
         Return M_ApplicationSettingEventHistory
      End Get
      Set(ByVal value As Decimal)
         M_ApplicationSettingEventHistory = value
      End Set
   End Property


End Class
