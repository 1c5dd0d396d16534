''' <summary>
''' Holds column metadata for agent setting records as nine ClsColumn objects. The constructor
''' names, labels, types and flags each one, then SetSetting adjusts the ID column. The ColEngName
''' strings match the property names of AgentSettingEntity, which carries the values themselves. No
''' column here is marked as a foreign key, including Agent, which is only tagged numeric.
''' </summary>
Public Class AgentSetting

   Inherits BaseDataInfo

#Region "Columns Type Defined "


   ''' <summary>
   ''' Replacing a column through this setter discards the names and flags assigned in the
   ''' constructor; the new object arrives unconfigured unless the caller sets it up.
   ''' </summary>
   Private M_ID As New ClsColumn
   Public Property ID() As ClsColumn
      Get
         Return M_ID
      End Get
      Set(ByVal value As ClsColumn)
         M_ID = value
      End Set
   End Property

   Private M_Description As New ClsColumn
   Public Property Description() As ClsColumn
      Get
         Return M_Description
      End Get
      Set(ByVal value As ClsColumn)
         M_Description = value
      End Set
   End Property

   Private M_Agent As New ClsColumn
   Public Property Agent() As ClsColumn
      Get
         Return M_Agent
      End Get
      Set(ByVal value As ClsColumn)
         M_Agent = value
      End Set
   End Property

   Private M_Mobile As New ClsColumn
   Public Property Mobile() As ClsColumn
      Get
         Return M_Mobile
      End Get
      Set(ByVal value As ClsColumn)
         M_Mobile = value
      End Set
   End Property

   Private M_Address As New ClsColumn
   Public Property Address() As ClsColumn
      Get
         Return M_Address
      End Get
      Set(ByVal value As ClsColumn)
         M_Address = value
      End Set
   End Property

   Private M_ManagmentName As New ClsColumn
   Public Property ManagmentName() As ClsColumn
      Get
         Return M_ManagmentName
      End Get
      Set(ByVal value As ClsColumn)
         M_ManagmentName = value
      End Set
   End Property

   Private M_CustomerAccount As New ClsColumn
   Public Property CustomerAccount() As ClsColumn
      Get
         Return M_CustomerAccount
      End Get
      Set(ByVal value As ClsColumn)
         M_CustomerAccount = value
      End Set
   End Property

   Private M_FollowOrderDay As New ClsColumn
   Public Property FollowOrderDay() As ClsColumn
      Get
         Return M_FollowOrderDay
      End Get
      Set(ByVal value As ClsColumn)
         M_FollowOrderDay = value
      End Set
   End Property

   Private M_TimerForLive As New ClsColumn
   Public Property TimerForLive() As ClsColumn
      Get
         Return M_TimerForLive
      End Get
      Set(ByVal value As ClsColumn)
         M_TimerForLive = value
      End Set
   End Property


#End Region
#Region "Consstructor"
   ''' <summary>
   ''' Description is the one column given a Persian display label and an explicit ShowInGrid; every
   ''' other column reuses its English name as the display name.
   ''' </summary>
   Public Sub New()

      With ID
         .ColEngName = "ID"
         .ColFrsName = "ID"
         .Visible = False
         .DefineType = "numeric"
         .IsForignKey = False
      End With
      With Description
         .ColEngName = "Description"
         .ColFrsName = "عنوان"
         .ShowInGrid = True
         .Visible = True
         .DefineType = "string"
         .IsForignKey = False
      End With
      With Agent
         .ColEngName = "Agent"
         .ColFrsName = "Agent"
         .Visible = True
         .DefineType = "numeric"
         .IsForignKey = False
      End With
      ' Mobile, Address and ManagmentName are the text columns besides Description.
      With Mobile
         .ColEngName = "Mobile"
         .ColFrsName = "Mobile"
         .Visible = True
         .DefineType = "string"
         .IsForignKey = False
      End With
      With Address
         .ColEngName = "Address"
         .ColFrsName = "Address"
         .Visible = True
         .DefineType = "string"
         .IsForignKey = False
      End With
      With ManagmentName
         .ColEngName = "ManagmentName"
         .ColFrsName = "ManagmentName"
         .Visible = True
         .DefineType = "string"
         .IsForignKey = False
      End With
      ' Tagged "numeric" while AgentSettingEntity holds the value as Decimal; FollowOrderDay and
      ' TimerForLive, also numeric here, are Int32 there, so the tag does not pin down the width.
      With CustomerAccount
         .ColEngName = "CustomerAccount"
         .ColFrsName = "CustomerAccount"
         .Visible = True
         .DefineType = "numeric"
         .IsForignKey = False
      End With
      With FollowOrderDay
         .ColEngName = "FollowOrderDay"
         .ColFrsName = "FollowOrderDay"
         .Visible = True
         .DefineType = "numeric"
         .IsForignKey = False
      End With
      With TimerForLive
         .ColEngName = "TimerForLive"
         .ColFrsName = "TimerForLive"
         .Visible = True
         .DefineType = "numeric"
         .IsForignKey = False
      End With

      ' Runs after all the With blocks so its ID.Visible = True wins over the False set at the
      ' top; the net result is an ID column that is visible but kept out of the grid.
      SetSetting()
   End Sub

   ''' <summary>
   ''' Same ID override as in the other metadata classes shown; changing it here affects only this
   ''' class.
   ''' </summary>
   Private Sub SetSetting()
      ID.ShowInGrid = False
      ID.Visible = True
   End Sub
#End Region
End Class
