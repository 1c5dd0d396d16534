''' <summary>
''' Describes one gas-settings row in two matching shapes. GasSettingEntity holds an Integer ID, an
''' Integer minute count and a String time, with a table name that defaults to dbo.GasSetting.
''' GasSetting derives from BaseDataInfo and holds a ClsColumn under each matching name. Its
''' constructor labels and tags the three columns, then SetSetting leaves ID visible but out of the
''' grid.
''' </summary>
Public Class GasSettingEntity

	Public Property TbName() As String
	    Get
	        Return M_TbName
	    End Get
	    Set(value As String)
	        M_TbName = Value
	    End Set
	End Property
	Private M_TbName As String = "dbo.GasSetting"

	Public Property ID() As Integer
		Get
			Return M_ID
		End Get
		Set(value As Integer)
			M_ID = value
		End Set
	End Property
	Private M_ID As Integer
	Public Property DurationInMinuteToConfirm() As Integer
		Get
			Return M_DurationInMinuteToConfirm
		End Get
		Set(value As Integer)
			M_DurationInMinuteToConfirm = value
		End Set
	End Property
	Private M_DurationInMinuteToConfirm As Integer
	''' <summary>
	''' Kept as a String, so the time is neither parsed nor range-checked here.
	''' </summary>
	Public Property ExactTimeToShowKartabl() As String
		Get
			Return M_ExactTimeToShowKartabl
		End Get
		Set(value As String)
			M_ExactTimeToShowKartabl = value
		End Set
	End Property
	Private M_ExactTimeToShowKartabl As String
End Class
Public Class GasSetting
	Inherits BaseDataInfo
	Public Property ID() As ClsColumn
		Get
			Return M_ID
		End Get
		Set(value As ClsColumn)
			M_ID = value
		End Set
	End Property
	Private M_ID As New ClsColumn
	Public Property DurationInMinuteToConfirm() As ClsColumn
		Get
			Return M_DurationInMinuteToConfirm
		End Get
		Set(value As ClsColumn)
			M_DurationInMinuteToConfirm = value
		End Set
	End Property
	Private M_DurationInMinuteToConfirm As New ClsColumn
	Public Property ExactTimeToShowKartabl() As ClsColumn
		Get
			Return M_ExactTimeToShowKartabl
		End Get
		Set(value As ClsColumn)
			M_ExactTimeToShowKartabl = value
		End Set
	End Property
	Private M_ExactTimeToShowKartabl As New ClsColumn
	Public Sub New()


		With ID
			.ColEngName = "ID"
			.ColFrsName = "ID"
			.Visible = False
			.DefineType = "numeric"
			.IsForignKey = False
		End With
		' Tagged "numeric" to match the entity's Integer. Both non-ID columns are shown in the
		' grid.
		With DurationInMinuteToConfirm
			.ColEngName = "DurationInMinuteToConfirm"
			.ColFrsName = "مدت زمان به دقیقه تا تایید ارجاع"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "numeric"
			.IsForignKey = False
		End With
		With ExactTimeToShowKartabl
			.ColEngName = "ExactTimeToShowKartabl"
			.ColFrsName = "ساعت و دقیقه نمایش کارتابل"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "string"
			.IsForignKey = False
		End With
		SetSetting()
	End Sub
	''' <summary>
	''' Called last in the constructor so that these two assignments override the ID block's Visible
	''' False.
	''' </summary>
	Private Sub SetSetting()
		ID.ShowInGrid = False
		ID.Visible = True

	End Sub
End Class
