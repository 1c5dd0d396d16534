''' <summary>
''' Plain record for one row of dbo.SelnoFenCalanderEvent. Start and end are each held in several
''' separate string forms. Setting one does not update the others, so a writer must fill every form
''' its readers use.
''' </summary>
Public Class SelnoFenCalanderEventEntity

	''' <summary>
	''' Default table name; because the property has a public setter, any instance may overwrite it.
	''' </summary>
	Private M_TbName As String = "dbo.SelnoFenCalanderEvent"
	Public Property TbName() As String
		Get
			Return M_TbName
		End Get
		Set(ByVal value As String)
			M_TbName = value
		End Set
	End Property
	''' <summary>
	''' ID is Decimal and reads 0 until a caller sets it.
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
	''' Description and Comment are separate free-text fields, and both read Nothing until set.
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
	''' <summary>
	''' The start fields come in three shapes: date, time and combined date-time. Date and date-time
	''' each exist with and without the Eng prefix, while the time exists only once.
	''' </summary>
	Private M_EngStartDateTime As String
	Public Property EngStartDateTime() As String
		Get
			Return M_EngStartDateTime
		End Get
		Set(ByVal value As String)
			M_EngStartDateTime = value
		End Set
	End Property
	Private M_EngStartDate As String
	Public Property EngStartDate() As String
		Get
			Return M_EngStartDate
		End Get
		Set(ByVal value As String)
			M_EngStartDate = value
		End Set
	End Property
	Private M_StartTime As String
	Public Property StartTime() As String
		Get
			Return M_StartTime
		End Get
		Set(ByVal value As String)
			M_StartTime = value
		End Set
	End Property
	Private M_StartDate As String
	Public Property StartDate() As String
		Get
			Return M_StartDate
		End Get
		Set(ByVal value As String)
			M_StartDate = value
		End Set
	End Property
	Private M_StartDateTime As String
	Public Property StartDateTime() As String
		Get
			Return M_StartDateTime
		End Get
		Set(ByVal value As String)
			M_StartDateTime = value
		End Set
	End Property
	''' <summary>
	''' The end fields mirror the start fields exactly: two date strings, two date-time strings and
	''' one EndTime.
	''' </summary>
	Private M_EngEndDateTime As String
	Public Property EngEndDateTime() As String
		Get
			Return M_EngEndDateTime
		End Get
		Set(ByVal value As String)
			M_EngEndDateTime = value
		End Set
	End Property
	Private M_EngEndDate As String
	Public Property EngEndDate() As String
		Get
			Return M_EngEndDate
		End Get
		Set(ByVal value As String)
			M_EngEndDate = value
		End Set
	End Property
	Private M_EndTime As String
	Public Property EndTime() As String
		Get
			Return M_EndTime
		End Get
		Set(ByVal value As String)
			M_EndTime = value
		End Set
	End Property
	Private M_EndDate As String
	Public Property EndDate() As String
		Get
			Return M_EndDate
		End Get
		Set(ByVal value As String)
			M_EndDate = value
		End Set
	End Property
	Private M_EndDateTime As String
	Public Property EndDateTime() As String
		Get
			Return M_EndDateTime
		End Get
		Set(ByVal value As String)
			M_EndDateTime = value
		End Set
	End Property
	Private M_Comment As String
	Public Property Comment() As String
		Get
			Return M_Comment
		End Get
		Set(ByVal value As String)
			M_Comment = value
		End Set
	End Property
	''' <summary>
	''' Short only holds -32768 to 32767, a narrower range than the Integer group field below, so a
	''' larger value raises an overflow when it is converted on assignment.
	''' </summary>
	Private M_MW_EvvilinCalanderType As Short
	Public Property MW_EvvilinCalanderType() As Short
		Get
			Return M_MW_EvvilinCalanderType
		End Get
		Set(ByVal value As Short)
			M_MW_EvvilinCalanderType = value
		End Set
	End Property
	''' <summary>
	''' BI_EvvilinCalanderGroup is Integer and reads 0 when unset.
	''' </summary>
	Private M_BI_EvvilinCalanderGroup As Integer
	Public Property BI_EvvilinCalanderGroup() As Integer
		Get
			Return M_BI_EvvilinCalanderGroup
		End Get
		Set(ByVal value As Integer)
			M_BI_EvvilinCalanderGroup = value
		End Set
	End Property
	''' <summary>
	''' The audit dates are strings, while Creator and Modifier are Integer, so unset values read as
	''' Nothing and 0 respectively.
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
	Private M_Creator As Integer
	Public Property Creator() As Integer
		Get
			Return M_Creator
		End Get
		Set(ByVal value As Integer)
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
	''' Modifier is Integer like Creator and reads 0 until it is set; nothing ties it to
	''' ModifiedDate.
	''' </summary>
	Private M_Modifier As Integer
	Public Property Modifier() As Integer
		Get
			Return M_Modifier
		End Get
		Set(ByVal value As Integer)
			M_Modifier = value
		End Set
	End Property
End Class
