' Maps one row of dbo.BaseFormTemplateSetting for LINQ to SQL, holding SMS text, a price, a
' duration in hours, a message string, creator and modifier fields, and two nullable foreign keys.
' Each column setter ignores an unchanged value and otherwise raises PropertyChanging before the
' write and PropertyChanged after it, which lets a DataContext track edits. Each foreign key is
' held twice, as a raw key field and as an EntityRef to the parent object. The association
' properties keep the key, the reference and the parent's BaseFormTemplateSettings collection in
' step. Once a parent reference is loaded or assigned, its key can only be changed through the
' association property.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BaseFormTemplateSetting")>  _
Public Class BaseFormTemplateSetting
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging event,
	''' so handlers learn that the object is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _BaseFormTemplate As System.Nullable(Of Decimal)
	
	Private _SmsBody As String
	
	Private _PriceCost As System.Nullable(Of Integer)
	
	Private _DurationInHour As System.Nullable(Of Integer)
	
	Private _MassageAfterSave As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MW_TariffGroupProjectType As System.Nullable(Of Short)
	
	''' <summary>
	''' Holds the parent row for the _MW_TariffGroupProjectType key; its HasLoadedOrAssignedValue
	''' flag decides whether that raw key may still be set directly.
	''' </summary>
	Private _MW_TariffGroupProjectType1 As EntityRef(Of MW_TariffGroupProjectType)
	
	Private _BaseFormTemplate1 As EntityRef(Of BaseFormTemplate)
	
    ''' <summary>
    ''' Resetting both EntityRef fields to their default leaves them empty with
    ''' HasLoadedOrAssignedValue false, so the raw key setters stay usable until a parent is loaded
    ''' or assigned.
    ''' </summary>
    Public Sub New()
		MyBase.New
		Me._MW_TariffGroupProjectType1 = CType(Nothing,EntityRef(Of MW_TariffGroupProjectType))
		Me._BaseFormTemplate1 = CType(Nothing,EntityRef(Of BaseFormTemplate))
	End Sub
	
	''' <summary>
	''' The database assigns this identity value, and AutoSync.OnInsert reads it back into _ID after
	''' an insert, so a new object holds 0 until it is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Events fire only when the value differs, and PropertyChanging is raised before the
			' field is written so a listener still sees the old state.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")>  _
	Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
		Get
			Return Me._BaseFormTemplate
		End Get
		Set
			' Equals on the nullable compares both the HasValue state and the value, so Nothing
			' over Nothing raises no events.
			If (Me._BaseFormTemplate.Equals(value) = false) Then
				' Once the parent object is loaded or assigned, changing only the key would leave
				' the two disagreeing, so the setter throws; assign BaseFormTemplate1 instead,
				' which updates this key as well.
				If Me._BaseFormTemplate1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BaseFormTemplate = value
				Me.SendPropertyChanged("BaseFormTemplate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SmsBody", DbType:="NVarChar(4000)")>  _
	Public Property SmsBody() As String
		Get
			Return Me._SmsBody
		End Get
		Set
			' String.Equals treats two Nothing values as equal, and the comparison is
			' case-sensitive, so a change in letter case alone counts as a change.
			If (String.Equals(Me._SmsBody, value) = false) Then
				Me.SendPropertyChanging
				Me._SmsBody = value
				Me.SendPropertyChanged("SmsBody")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PriceCost", DbType:="Int")>  _
	Public Property PriceCost() As System.Nullable(Of Integer)
		Get
			Return Me._PriceCost
		End Get
		Set
			If (Me._PriceCost.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PriceCost = value
				Me.SendPropertyChanged("PriceCost")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DurationInHour", DbType:="Int")>  _
	Public Property DurationInHour() As System.Nullable(Of Integer)
		Get
			Return Me._DurationInHour
		End Get
		Set
			If (Me._DurationInHour.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DurationInHour = value
				Me.SendPropertyChanged("DurationInHour")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MassageAfterSave", DbType:="NVarChar(4000)")>  _
	Public Property MassageAfterSave() As String
		Get
			Return Me._MassageAfterSave
		End Get
		Set
			If (String.Equals(Me._MassageAfterSave, value) = false) Then
				Me.SendPropertyChanging
				Me._MassageAfterSave = value
				Me.SendPropertyChanged("MassageAfterSave")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The date is kept as ten-character text, so no parsing or range check happens in this class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If (Me._Creator.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			If (String.Equals(Me._CreatedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TariffGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_TariffGroupProjectType() As System.Nullable(Of Short)
		Get
			Return Me._MW_TariffGroupProjectType
		End Get
		Set
			If (Me._MW_TariffGroupProjectType.Equals(value) = false) Then
				If Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_TariffGroupProjectType = value
				Me.SendPropertyChanged("MW_TariffGroupProjectType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_BaseFormTemplateSetting", Storage:="_MW_TariffGroupProjectType1", ThisKey:="MW_TariffGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_TariffGroupProjectType1() As MW_TariffGroupProjectType
		Get
			Return Me._MW_TariffGroupProjectType1.Entity
		End Get
		Set
			' The body runs when a different object is assigned, or when the reference was never
			' loaded or assigned, so even a first assignment of Nothing marks it as assigned.
			Dim previousValue As MW_TariffGroupProjectType = Me._MW_TariffGroupProjectType1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before this row is removed from the old parent's
					' collection; if that removal sets this property back to Nothing, the guard
					' above sees no change and does not run again.
					Me._MW_TariffGroupProjectType1.Entity = Nothing
					previousValue.BaseFormTemplateSettings.Remove(Me)
				End If
				Me._MW_TariffGroupProjectType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BaseFormTemplateSettings.Add(Me)
					' The key is written straight to the field, bypassing the
					' MW_TariffGroupProjectType setter, which would throw now that the reference
					' is assigned; no separate event is raised for the key.
					Me._MW_TariffGroupProjectType = value.ID
				Else
					Me._MW_TariffGroupProjectType = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_TariffGroupProjectType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_BaseFormTemplateSetting", Storage:="_BaseFormTemplate1", ThisKey:="BaseFormTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BaseFormTemplate1() As BaseFormTemplate
		Get
			Return Me._BaseFormTemplate1.Entity
		End Get
		Set
			' Assigning a template whose ID is 5 removes this row from the old template's
			' BaseFormTemplateSettings, adds it to the new one's, and sets the BaseFormTemplate
			' key to 5; assigning Nothing sets the key to Nothing.
			Dim previousValue As BaseFormTemplate = Me._BaseFormTemplate1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BaseFormTemplate1.Entity = Nothing
					previousValue.BaseFormTemplateSettings.Remove(Me)
				End If
				Me._BaseFormTemplate1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BaseFormTemplateSettings.Add(Me)
					Me._BaseFormTemplate = value.ID
				Else
					Me._BaseFormTemplate = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("BaseFormTemplate1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Testing the event's backing field skips the raise when nothing is subscribed; the method
		' is Overridable, so a subclass can change how notifications go out.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, a new argument is built on each call so that the changed
	''' property's name reaches the handlers.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
