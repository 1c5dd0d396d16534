''' <summary>
''' Column metadata for application setting event records, built as ClsColumn objects that the
''' constructor names, labels, types and flags before SetSetting adjusts the ID column. Unlike the
''' plainer metadata classes, it sets ShowInGrid explicitly on most columns. It sets both Visible
''' and ShowInGrid to False on the Creator and CreatedDate columns. It also flags Modifier as a
''' foreign key while Creator is not.
''' </summary>
Public Class ApplicationSettingEvent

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
   ''' Paired with MW_EmailStatuse below: the constructor makes both foreign-key numeric columns
   ''' shown in the grid with short Persian labels.
   ''' </summary>
   Private M_MW_SmsStatuse As New ClsColumn
   Public Property MW_SmsStatuse() As ClsColumn
      Get
         Return M_MW_SmsStatuse
      End Get
      Set(ByVal value As ClsColumn)
         M_MW_SmsStatuse = value
      End Set
   End Property

   Private M_MW_EmailStatuse As New ClsColumn
   Public Property MW_EmailStatuse() As ClsColumn
      Get
         Return M_MW_EmailStatuse
      End Get
      Set(ByVal value As ClsColumn)
         M_MW_EmailStatuse = value
      End Set
   End Property

   ''' <summary>
   ''' Tagged numeric but not flagged as a foreign key, unlike the two status columns above it.
   ''' </summary>
   Private M_SmtpServer As New ClsColumn
   Public Property SmtpServer() As ClsColumn
      Get
         Return M_SmtpServer
      End Get
      Set(ByVal value As ClsColumn)
         M_SmtpServer = value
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

   Private M_UserComment As New ClsColumn
   Public Property UserComment() As ClsColumn
      Get
         Return M_UserComment
      End Get
      Set(ByVal value As ClsColumn)
         M_UserComment = value
      End Set
   End Property

   Private M_ApplicationSettingEventHistory As New ClsColumn
   Public Property ApplicationSettingEventHistory() As ClsColumn
      Get
         Return M_ApplicationSettingEventHistory
      End Get
      Set(ByVal value As ClsColumn)
         M_ApplicationSettingEventHistory = value
      End Set
   End Property


#End Region
#Region "Consstructor"
   Public Sub New()

      With ID
         .ColEngName = "ID"
         .ColFrsName = "ID"
         .Visible = False
         .DefineType = "numeric"
         .IsForignKey = False
      End With
      With MW_SmsStatuse
         .ColEngName = "MW_SmsStatuse"
         .ColFrsName = "پیامک"
         .Visible = True
         .DefineType = "numeric"
         .IsForignKey = True
         .ShowInGrid = True
      End With
      With MW_EmailStatuse
         .ColEngName = "MW_EmailStatuse"
         .ColFrsName = "ایمیل"
         .Visible = True
         .DefineType = "numeric"
         .IsForignKey = True
         .ShowInGrid = True
      End With
      With SmtpServer
         .ColEngName = "SmtpServer"
         .ColFrsName = "SmtpServer"
         .Visible = True
         .DefineType = "numeric"
         .IsForignKey = False
         .ShowInGrid = True
      End With
      ' Modifier is flagged as a foreign key here while Creator below is not, so the two user
      ' columns differ for anything that reads IsForignKey.
      With Modifier
         .ColEngName = "Modifier"
         .ColFrsName = "کاربر"
         .Visible = True
         .DefineType = "numeric"
         .IsForignKey = True
         .ShowInGrid = True
      End With
      With ModifiedDate
         .ColEngName = "ModifiedDate"
         .ColFrsName = "تاریخ"
         .Visible = True
         .DefineType = "string"
         .IsForignKey = False
         .ShowInGrid = True
      End With
      ' Creator and CreatedDate are the only columns with both Visible and ShowInGrid explicitly
      ' False.
      With Creator
         .ColEngName = "Creator"
         .ColFrsName = "کاربر ثبت"
         .Visible = False
         .DefineType = "numeric"
         .IsForignKey = False
         .ShowInGrid = False
      End With
      With CreatedDate
         .ColEngName = "CreatedDate"
         .ColFrsName = "تاریخ ثبت"
         .Visible = False
         .ShowInGrid = False
         .DefineType = "string"
         .IsForignKey = False
      End With
      With UserComment
         .ColEngName = "UserComment"
         .ColFrsName = "توضیحات"
         .Visible = True
         .DefineType = "string"
         .IsForignKey = False
         .ShowInGrid = True

      End With
      ' The only column besides ID that sets no ShowInGrid, so it keeps the ClsColumn starting
      ' value; it is hidden and not flagged as a foreign key.
      With ApplicationSettingEventHistory
         .ColEngName = "ApplicationSettingEventHistory"
         .ColFrsName = "ApplicationSettingEventHistory"
         .Visible = False
         .DefineType = "numeric"
         .IsForignKey = False
      End With

      ' Called last so its ID settings override the Visible = False set at the top of the
      ' constructor.
      SetSetting()
   End Sub

   Private Sub SetSetting()
      ID.ShowInGrid = False
      ID.Visible = True
   End Sub
#End Region
End Class
