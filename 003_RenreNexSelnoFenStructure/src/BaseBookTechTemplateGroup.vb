''' <summary>
''' Column metadata for template group records, one ClsColumn per stored field. The constructor
''' gives the six MW_ columns Persian labels, puts them in the grid and flags them as foreign keys.
''' Modifier, ModifiedDate, Creator and CreatedDate keep English names, get no ShowInGrid and no key
''' flag. SetSetting runs last to adjust ID. BaseBookTechTemplateDetail refers to these rows through
''' its BaseBookTechTemplateGroup column.
''' </summary>
Public Class BaseBookTechTemplateGroup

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
   ''' Each MW_ column in this class is flagged as a foreign key and shown in the grid, and no other
   ''' column is flagged as a foreign key.
   ''' </summary>
   Private M_MW_MemberTask As New ClsColumn
   Public Property MW_MemberTask() As ClsColumn
      Get
         Return M_MW_MemberTask
      End Get
      Set(ByVal value As ClsColumn)
         M_MW_MemberTask = value
      End Set
   End Property

   Private M_MW_MemberCourse As New ClsColumn
   Public Property MW_MemberCourse() As ClsColumn
      Get
         Return M_MW_MemberCourse
      End Get
      Set(ByVal value As ClsColumn)
         M_MW_MemberCourse = value
      End Set
   End Property

   Private M_MW_Validation As New ClsColumn
   Public Property MW_Validation() As ClsColumn
      Get
         Return M_MW_Validation
      End Get
      Set(ByVal value As ClsColumn)
         M_MW_Validation = value
      End Set
   End Property

   ''' <summary>
   ''' Among the columns shown in the grid, Description is the only one tagged "string".
   ''' </summary>
   Private M_Description As New ClsColumn
   Public Property Description() As ClsColumn
      Get
         Return M_Description
      End Get
      Set(ByVal value As ClsColumn)
         M_Description = value
      End Set
   End Property

   Private M_MW_BookTechHasScore As New ClsColumn
   Public Property MW_BookTechHasScore() As ClsColumn
      Get
         Return M_MW_BookTechHasScore
      End Get
      Set(ByVal value As ClsColumn)
         M_MW_BookTechHasScore = value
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
   ''' Replacing this column through the setter after construction drops its label and foreign-key
   ''' flag.
   ''' </summary>
   Private M_MW_BaseBookTechTemplateType As New ClsColumn
   Public Property MW_BaseBookTechTemplateType() As ClsColumn
      Get
         Return M_MW_BaseBookTechTemplateType
      End Get
      Set(ByVal value As ClsColumn)
         M_MW_BaseBookTechTemplateType = value
      End Set
   End Property

   Private M_MW_FloorType As New ClsColumn
   Public Property MW_FloorType() As ClsColumn
      Get
         Return M_MW_FloorType
      End Get
      Set(ByVal value As ClsColumn)
         M_MW_FloorType = value
      End Set
   End Property


#End Region
#Region "Consstructor"
   ''' <summary>
   ''' Every column but ID is Visible; ShowInGrid is set only on the six MW_ columns and
   ''' Description, so Modifier, ModifiedDate, Creator and CreatedDate keep the ClsColumn starting
   ''' value.
   ''' </summary>
   Public Sub New()

      With ID
         .ColEngName = "ID"
         .ColFrsName = "ID"
         .Visible = False
         .DefineType = "numeric"
         .IsForignKey = False
      End With
      With MW_MemberTask
         .ColEngName = "MW_MemberTask"
         .ColFrsName = "صلاحیت"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "numeric"
         .IsForignKey = True
      End With
      With MW_MemberCourse
         .ColEngName = "MW_MemberCourse"
         .ColFrsName = "رشته"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "numeric"
         .IsForignKey = True
      End With
      With MW_Validation
         .ColEngName = "MW_Validation"
         .ColFrsName = "اعتبار"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "numeric"
         .IsForignKey = True
      End With
      With Description
         .ColEngName = "Description"
         .ColFrsName = "عنوان"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "string"
         .IsForignKey = False
      End With
      With MW_BookTechHasScore
         .ColEngName = "MW_BookTechHasScore"
         .ColFrsName = "نوع سوال"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "numeric"
         .IsForignKey = True
      End With
      ' Unlike BaseBookTechTemplateDetail, Modifier and Creator here are not foreign keys and
      ' reuse their English names as labels.
      With Modifier
         .ColEngName = "Modifier"
         .ColFrsName = "Modifier"
         .Visible = True
         .DefineType = "numeric"
         .IsForignKey = False
      End With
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
      ' Configured after the date columns but the same way as the other MW_ columns: Persian
      ' label, shown in the grid, foreign key.
      With MW_BaseBookTechTemplateType
         .ColEngName = "MW_BaseBookTechTemplateType"
         .ColFrsName = "نوع فرم"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "numeric"
         .IsForignKey = True
      End With
      With MW_FloorType
         .ColEngName = "MW_FloorType"
         .ColFrsName = "نوع سازه"
         .Visible = True
         .ShowInGrid = True
         .DefineType = "numeric"
         .IsForignKey = True
      End With

      ' Kept last so its ID.Visible = True overrides the False set at the start of the
      ' constructor.
      SetSetting()
   End Sub

   ''' <summary>
   ''' Leaves ID visible but out of the grid; the same pair of assignments closes every metadata
   ''' class shown.
   ''' </summary>
   Private Sub SetSetting()
      ID.ShowInGrid = False
      ID.Visible = True
   End Sub
#End Region
End Class
