''' <summary>
''' Maps a LINQ to SQL table row that has a small-integer key and an optional description. It also
''' holds two child collections, ControllerSettings and MemberCoreForms, each linked by matching a
''' child column to ID. Setters raise PropertyChanging before a real value change and
''' PropertyChanged after it, so the DataContext change tracker can record the original state. When
''' items are added to or removed from a collection, its callbacks set the child's back-reference to
''' this row or to Nothing.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ControllerSelectionType")>  _
Public Class MW_ControllerSelectionType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every changing notification,
	''' which avoids an allocation per set, but listeners cannot tell from it which property is
	''' changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _ControllerSettings As System.Data.Linq.EntitySet(Of ControllerSetting)
	
	Private _MemberCoreForms As System.Data.Linq.EntitySet(Of MemberCoreForm)
	
	Public Sub New()
		MyBase.New
		Me._ControllerSettings = New System.Data.Linq.EntitySet(Of ControllerSetting)(AddressOf Me.attach_ControllerSettings, AddressOf Me.detach_ControllerSettings)
		Me._MemberCoreForms = New System.Data.Linq.EntitySet(Of MemberCoreForm)(AddressOf Me.attach_MemberCoreForms, AddressOf Me.detach_MemberCoreForms)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Equal values skip both events; setting ID to 5 when it already holds 5 raises
			' nothing.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' String.Equals accepts Nothing on either side, so changing Nothing to Nothing raises
			' no events, while changing Nothing to an empty string does.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ControllerSelectionType_ControllerSetting", Storage:="_ControllerSettings", ThisKey:="ID", OtherKey:="MW_ControllerSelectionType24")>  _
	Public Property ControllerSettings() As System.Data.Linq.EntitySet(Of ControllerSetting)
		Get
			Return Me._ControllerSettings
		End Get
		Set
			' Assign replaces the set's contents, which runs the detach callback for each removed
			' child and the attach callback for each added one.
			Me._ControllerSettings.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ControllerSelectionType_MemberCoreForm", Storage:="_MemberCoreForms", ThisKey:="ID", OtherKey:="MW_ControllerSelectionType")>  _
	Public Property MemberCoreForms() As System.Data.Linq.EntitySet(Of MemberCoreForm)
		Get
			Return Me._MemberCoreForms
		End Get
		Set
			Me._MemberCoreForms.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Raising is skipped when no handler is subscribed.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_ControllerSettings(ByVal entity As ControllerSetting)
		' Raising changing on this parent before relinking lets the tracker capture this row's
		' state before the association moves.
		Me.SendPropertyChanging
		entity.MW_ControllerSelectionType = Me
	End Sub
	
	Private Sub detach_ControllerSettings(ByVal entity As ControllerSetting)
		Me.SendPropertyChanging
		entity.MW_ControllerSelectionType = Nothing
	End Sub
	
	Private Sub attach_MemberCoreForms(ByVal entity As MemberCoreForm)
		Me.SendPropertyChanging
		entity.MW_ControllerSelectionType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreForms(ByVal entity As MemberCoreForm)
		Me.SendPropertyChanging
		entity.MW_ControllerSelectionType1 = Nothing
	End Sub
End Class
