''' <summary>
''' Describes the columns of an address-book record as ClsColumn metadata objects, one per property,
''' and inherits the rest of its behaviour from BaseDataInfo. Each column object is created by its
''' field initializer. The constructor then fills in its English and display names, visibility, type
''' tag and foreign-key flag, and finally calls SetSetting, which adjusts the ID column. Callers
''' read the configured columns through the properties. The setters swap in a whole new ClsColumn,
''' so a replacement carries none of the settings made here unless the caller sets them.
''' </summary>
Public Class AddressBookAgent
   Inherits BaseDataInfo

#Region "Columns Type Defined "


   ''' <summary>
   ''' Created by the field initializer, which runs before the constructor body, so the With blocks
   ''' below always find an instance to configure.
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

   Private M_MW_AddressBookType As New ClsColumn
   Public Property MW_AddressBookType() As ClsColumn
      Get
         Return M_MW_AddressBookType
      End Get
      Set(ByVal value As ClsColumn)
         M_MW_AddressBookType = value
      End Set
   End Property

   Private M_MemberCore As New ClsColumn
   Public Property MemberCore() As ClsColumn
      Get
         Return M_MemberCore
      End Get
      Set(ByVal value As ClsColumn)
         M_MemberCore = value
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


#End Region
#Region "Consstructor"
   ''' <summary>
   ''' Only Description sets ShowInGrid here; the other columns keep whatever value a new ClsColumn
   ''' starts with until SetSetting touches ID.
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
      ' MW_AddressBookType and MemberCore are the two columns flagged as foreign keys; both are
      ' hidden and tagged numeric.
      With MW_AddressBookType
         .ColEngName = "MW_AddressBookType"
         .ColFrsName = "MW_AddressBookType"
         .Visible = False
         .DefineType = "numeric"
         .IsForignKey = True
      End With
      With MemberCore
         .ColEngName = "MemberCore"
         .ColFrsName = "MemberCore"
         .Visible = False
         .DefineType = "numeric"
         .IsForignKey = True
      End With
      With Modifier
         .ColEngName = "Modifier"
         .ColFrsName = "Modifier"
         .Visible = True
         .DefineType = "numeric"
         .IsForignKey = False
      End With
      ' Both date columns are tagged "string" rather than a date type, and the entity classes
      ' alongside also hold dates as String.
      With ModifiedDate
         .ColEngName = "ModifiedDate"
         .ColFrsName = "ModifiedDate"
         .Visible = True
         .DefineType = "string"
         .IsForignKey = False
      End With
      With Creator
         .ColEngName = "Creator"
         .ColFrsName = "Creator"
         .Visible = True
         .DefineType = "numeric"
         .IsForignKey = False
      End With
      With CreatedDate
         .ColEngName = "CreatedDate"
         .ColFrsName = "CreatedDate"
         .Visible = True
         .DefineType = "string"
         .IsForignKey = False
      End With

      ' Must stay last: ID.Visible was just set to False above, and SetSetting turns it back to
      ' True, so calling it earlier would leave ID hidden.
      SetSetting()
   End Sub

   Private Sub SetSetting()
      ID.ShowInGrid = False
      ID.Visible = True
   End Sub
#End Region
End Class
