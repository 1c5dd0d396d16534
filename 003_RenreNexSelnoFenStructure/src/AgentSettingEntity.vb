''' <summary>
''' Plain value holder for one agent setting row, with a property per column named as in
''' AgentSetting and TbName giving the table it belongs to. Nothing is validated or computed.
''' Numeric fields start at zero and strings at Nothing until set.
''' </summary>
Public Class AgentSettingEntity


   ''' <summary>
   ''' Empty constructor; all defaults come from the field declarations.
   ''' </summary>
   Public Sub New()

   End Sub


   ''' <summary>
   ''' Defaults to the schema-qualified table name; assigning TbName changes only this instance.
   ''' </summary>
   Private M_TbName As String = "dbo.AgentSetting"
   Public Property TbName() As String
      Get
         Return M_TbName
      End Get
      Set(ByVal value As String)
         M_TbName = value
      End Set
   End Property

   ''' <summary>
   ''' Int32 here, while the other entity classes shown use Decimal for ID.
   ''' </summary>
   Private M_ID As Int32
   Public Property ID() As Int32
      Get
         Return M_ID
      End Get
      Set(ByVal value As Int32)
         M_ID = value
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

   Private M_Agent As Int32
   Public Property Agent() As Int32
      Get
         Return M_Agent
      End Get
      Set(ByVal value As Int32)
         M_Agent = value
      End Set
   End Property

   Private M_Mobile As String
   Public Property Mobile() As String
      Get
         Return M_Mobile
      End Get
      Set(ByVal value As String)
         M_Mobile = value
      End Set
   End Property

   Private M_Address As String
   Public Property Address() As String
      Get
         Return M_Address
      End Get
      Set(ByVal value As String)
         M_Address = value
      End Set
   End Property

   Private M_ManagmentName As String
   Public Property ManagmentName() As String
      Get
         Return M_ManagmentName
      End Get
      Set(ByVal value As String)
         M_ManagmentName = value
      End Set
   End Property

   ''' <summary>
   ''' Decimal keeps fractional values exact; an unset value reads as 0D, indistinguishable from a
   ''' stored zero.
   ''' </summary>
   Private M_CustomerAccount As Decimal
   Public Property CustomerAccount() As Decimal
      Get
         Return M_CustomerAccount
      End Get
      Set(ByVal value As Decimal)
         M_CustomerAccount = value
      End Set
   End Property

   ''' <summary>
   ''' Int32, so a value left unset reads as 0 rather than as empty.
   ''' </summary>
   Private M_FollowOrderDay As Int32
   Public Property FollowOrderDay() As Int32
      Get
         Return M_FollowOrderDay
      End Get
      Set(ByVal value As Int32)
         M_FollowOrderDay = value
      End Set
   End Property

   Private M_TimerForLive As Int32
   Public Property TimerForLive() As Int32
      Get
         Return M_TimerForLive
      End Get
      Set(ByVal value As Int32)
         M_TimerForLive = value
      End Set
   End Property


End Class
