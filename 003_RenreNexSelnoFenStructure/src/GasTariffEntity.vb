''' <summary>
''' Holds one gas-tariff row as plain typed fields, plus a settable table name that defaults to
''' dbo.GasTariff. Each property is a direct get and set over its private field, with no validation,
''' defaults or derived values, so bounds and dates are stored exactly as assigned.
''' </summary>
Public Class GasTariffEntity

	Public Property TbName() As String
	    Get
	        Return M_TbName
	    End Get
	    Set(value As String)
	        M_TbName = Value
	    End Set
	End Property
	''' <summary>
	''' Settable, so one instance can carry a different table name, and nothing here validates that
	''' name.
	''' </summary>
	Private M_TbName As String = "dbo.GasTariff"

	Public Property ID() As Decimal
		Get
			Return M_ID
		End Get
		Set(value As Decimal)
			M_ID = value
		End Set
	End Property
	Private M_ID As Decimal
	Public Property ModuleCapacity() As Double
		Get
			Return M_ModuleCapacity
		End Get
		Set(value As Double)
			M_ModuleCapacity = value
		End Set
	End Property
	Private M_ModuleCapacity As Double
	Public Property BI_GasModuleType() As Short
		Get
			Return M_BI_GasModuleType
		End Get
		Set(value As Short)
			M_BI_GasModuleType = value
		End Set
	End Property
	Private M_BI_GasModuleType As Short
	''' <summary>
	''' FromMetraj and EndMetraj come as a pair, as do FromFloor and EndFloor. Nothing here checks
	''' that the From value is not above the End value, and nothing says whether the bounds are
	''' inclusive.
	''' </summary>
	Public Property FromMetraj() As Integer
		Get
			Return M_FromMetraj
		End Get
		Set(value As Integer)
			M_FromMetraj = value
		End Set
	End Property
	Private M_FromMetraj As Integer
	Public Property EndMetraj() As Integer
		Get
			Return M_EndMetraj
		End Get
		Set(value As Integer)
			M_EndMetraj = value
		End Set
	End Property
	Private M_EndMetraj As Integer
	Public Property FromFloor() As Integer
		Get
			Return M_FromFloor
		End Get
		Set(value As Integer)
			M_FromFloor = value
		End Set
	End Property
	Private M_FromFloor As Integer
	Public Property EndFloor() As Integer
		Get
			Return M_EndFloor
		End Get
		Set(value As Integer)
			M_EndFloor = value
		End Set
	End Property
	Private M_EndFloor As Integer
	''' <summary>
	''' Integers, unlike the Double ModuleCapacity above, so fractional values cannot be stored in
	''' them.
	''' </summary>
	Public Property StepOneValue() As Integer
		Get
			Return M_StepOneValue
		End Get
		Set(value As Integer)
			M_StepOneValue = value
		End Set
	End Property
	Private M_StepOneValue As Integer
	Public Property StepTwoValue() As Integer
		Get
			Return M_StepTwoValue
		End Get
		Set(value As Integer)
			M_StepTwoValue = value
		End Set
	End Property
	Private M_StepTwoValue As Integer
	Public Property Modifier() As Integer
		Get
			Return M_Modifier
		End Get
		Set(value As Integer)
			M_Modifier = value
		End Set
	End Property
	Private M_Modifier As Integer
	Public Property ModifiedDate() As String
		Get
			Return M_ModifiedDate
		End Get
		Set(value As String)
			M_ModifiedDate = value
		End Set
	End Property
	Private M_ModifiedDate As String
	Public Property Creator() As Integer
		Get
			Return M_Creator
		End Get
		Set(value As Integer)
			M_Creator = value
		End Set
	End Property
	Private M_Creator As Integer
	Public Property CreatedDate() As String
		Get
			Return M_CreatedDate
		End Get
		Set(value As String)
			M_CreatedDate = value
		End Set
	End Property
	Private M_CreatedDate As String
	''' <summary>
	''' A String like CreatedDate and ModifiedDate, so no date parsing or ordering happens here.
	''' </summary>
	Public Property EffectiveDate() As String
		Get
			Return M_EffectiveDate
		End Get
		Set(value As String)
			M_EffectiveDate = value
		End Set
	End Property
	Private M_EffectiveDate As String
	Public Property BI_City() As Integer
		Get
			Return M_BI_City
		End Get
		Set(value As Integer)
			M_BI_City = value
		End Set
	End Property
	Private M_BI_City As Integer
	''' <summary>
	''' Decimal, while BI_City is an Integer and BI_GasModuleType is a Short. Each field is limited
	''' only by its own type's range.
	''' </summary>
	Public Property BI_StepEvvilinCoreSystemType() As Decimal
		Get
			Return M_BI_StepEvvilinCoreSystemType
		End Get
		Set(value As Decimal)
			M_BI_StepEvvilinCoreSystemType = value
		End Set
	End Property
	Private M_BI_StepEvvilinCoreSystemType As Decimal
End Class
