' Maps one row of dbo.BI_TaxTariffGroupProject to an object for LINQ to SQL. It has a property for
' each column and three references to the rows that its SmallInt foreign keys point at. Every
' setter compares the new value with the stored one. Only when they differ does it raise
' PropertyChanging, store the value and raise PropertyChanged, which is how a DataContext's change
' tracker learns what to write back. Each foreign key is held twice, as a scalar field and as an
' EntityRef. The reference setters keep the two in step and update the related entity's
' BI_TaxTariffGroupProjects collection, while the scalar setters refuse a change once the
' reference is loaded or assigned.
Imports System.Data.SqlClient
''' <summary>
''' Each ColumnAttribute names a Storage field, and LINQ to SQL writes that field directly when it
''' builds objects from query results, so loading a row raises none of the change events below.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_TaxTariffGroupProject")>  _
Public Class BI_TaxTariffGroupProject
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	''' <summary>
	''' One shared instance is reused for every PropertyChanging notification, so raising it
	''' allocates nothing; its empty property name tells listeners only that this object is about to
	''' change, not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Private _ID As Integer

	''' <summary>
	''' Scalar foreign key that must agree with _MW_TariffGroupProjectType1; the reference setter
	''' keeps them in step by overwriting this field directly.
	''' </summary>
	Private _MW_TariffGroupProjectType As System.Nullable(Of Short)

	Private _Description As String

	Private _MinFloor As System.Nullable(Of Integer)

	Private _MaxFloor As System.Nullable(Of Integer)

	Private _MinMetraj As System.Nullable(Of Integer)

	Private _MaxMetraj As System.Nullable(Of Integer)

	Private _Modifier As System.Nullable(Of Integer)

	''' <summary>
	''' Dates are kept as text in NChar(10) columns; that type is fixed-length, so a shorter value
	''' comes back from the database padded with spaces to 10 characters and then compares unequal
	''' to the unpadded string.
	''' </summary>
	Private _ModifiedDate As String

	Private _Creator As System.Nullable(Of Integer)

	Private _CreatedDate As String

	Private _PricePerMeter As System.Nullable(Of Integer)

	Private _MW_MemberTask As System.Nullable(Of Short)

	Private _MW_MemberCourse As System.Nullable(Of Short)

	Private _ActivityTariffDate As String

	Private _TaxPercent As System.Nullable(Of Short)

	''' <summary>
	''' Holders for the related entities behind the three foreign keys; each reports
	''' HasLoadedOrAssignedValue as false until its row is loaded or an entity is assigned.
	''' </summary>
	Private _MW_MemberCourse1 As System.Data.Linq.EntityRef(Of MW_MemberCourse)

	Private _MW_MemberTask1 As System.Data.Linq.EntityRef(Of MW_MemberTask)

	Private _MW_TariffGroupProjectType1 As System.Data.Linq.EntityRef(Of MW_TariffGroupProjectType)

	''' <summary>
	''' Creates the three empty reference holders so the association getters and setters never meet
	''' a null holder; nothing is loaded here.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MW_MemberCourse1 = New System.Data.Linq.EntityRef(Of MW_MemberCourse)
		Me._MW_MemberTask1 = New System.Data.Linq.EntityRef(Of MW_MemberTask)
		Me._MW_TariffGroupProjectType1 = New System.Data.Linq.EntityRef(Of MW_TariffGroupProjectType)
	End Sub

	''' <summary>
	''' The database generates this key, and AutoSync.OnInsert copies it back into _ID after an
	''' insert, so a value set on a new object is replaced; until then a new object reads 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set(ByVal value As Integer)
			' Assigning the value already held raises no events, so the change tracker records no
			' modification.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TariffGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_TariffGroupProjectType() As System.Nullable(Of Short)
		Get
			Return Me._MW_TariffGroupProjectType
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			' Nullable Equals treats two empty values as equal and an empty value as different
			' from any number; for example, Nothing to 3 goes ahead, while Nothing to Nothing does
			' nothing.
			If (Me._MW_TariffGroupProjectType.Equals(value) = false) Then
				' Once the related entity is loaded or assigned, the key may change only through
				' MW_TariffGroupProjectType1; changing the number here would leave the key and the
				' reference naming different rows, so the setter throws instead.
				If Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_TariffGroupProjectType = value
				Me.SendPropertyChanged("MW_TariffGroupProjectType")
			End If
		End Set
	End Property

	''' <summary>
	''' CanBeNull false marks the column as required, but the setter accepts Nothing; the NOT NULL
	''' rule is left to the database when changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set(ByVal value As String)
			' String.Equals compares ordinally and is case-sensitive, so changing only the letter
			' case counts as a change and raises both events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property

	''' <summary>
	''' MinFloor and MaxFloor are independent; either may be empty, and no code here requires
	''' MinFloor to be at most MaxFloor.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinFloor", DbType:="Int")>  _
	Public Property MinFloor() As System.Nullable(Of Integer)
		Get
			Return Me._MinFloor
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._MinFloor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MinFloor = value
				Me.SendPropertyChanged("MinFloor")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxFloor", DbType:="Int")>  _
	Public Property MaxFloor() As System.Nullable(Of Integer)
		Get
			Return Me._MaxFloor
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._MaxFloor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxFloor = value
				Me.SendPropertyChanged("MaxFloor")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinMetraj", DbType:="Int")>  _
	Public Property MinMetraj() As System.Nullable(Of Integer)
		Get
			Return Me._MinMetraj
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._MinMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MinMetraj = value
				Me.SendPropertyChanged("MinMetraj")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxMetraj", DbType:="Int")>  _
	Public Property MaxMetraj() As System.Nullable(Of Integer)
		Get
			Return Me._MaxMetraj
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._MaxMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxMetraj = value
				Me.SendPropertyChanged("MaxMetraj")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set(ByVal value As String)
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
		Set(ByVal value As System.Nullable(Of Integer))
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
		Set(ByVal value As String)
			If (String.Equals(Me._CreatedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PricePerMeter", DbType:="Int")>  _
	Public Property PricePerMeter() As System.Nullable(Of Integer)
		Get
			Return Me._PricePerMeter
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			If (Me._PricePerMeter.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PricePerMeter = value
				Me.SendPropertyChanged("PricePerMeter")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If (Me._MW_MemberTask.Equals(value) = false) Then
				' Same guard as on MW_TariffGroupProjectType: after MW_MemberTask1 is loaded or
				' assigned, the key can only change through that reference.
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				' Same guard again; once the course reference is loaded or assigned, assigning a
				' different number here throws ForeignKeyReferenceAlreadyHasValueException.
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ActivityTariffDate", DbType:="NChar(10)")>  _
	Public Property ActivityTariffDate() As String
		Get
			Return Me._ActivityTariffDate
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._ActivityTariffDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ActivityTariffDate = value
				Me.SendPropertyChanged("ActivityTariffDate")
			End If
		End Set
	End Property

	''' <summary>
	''' SmallInt in the database and Short here, so the stored value must lie between -32768 and
	''' 32767.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaxPercent", DbType:="SmallInt")>  _
	Public Property TaxPercent() As System.Nullable(Of Short)
		Get
			Return Me._TaxPercent
		End Get
		Set(ByVal value As System.Nullable(Of Short))
			If (Me._TaxPercent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TaxPercent = value
				Me.SendPropertyChanged("TaxPercent")
			End If
		End Set
	End Property

	''' <summary>
	''' Setting this reference detaches this row from the old course's collection, attaches it to
	''' the new course's collection and rewrites the scalar key; identical references are ignored.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_TaxTariffGroupProject", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set(ByVal value As MW_MemberCourse)
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If ((previousValue Is value)  _
						= false) Then
				Me.SendPropertyChanging
				' The reference is cleared before Remove, so any call back into this setter made
				' during Remove finds Nothing on both sides and returns without doing anything.
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.BI_TaxTariffGroupProjects.Remove(Me)
				End If
				' The new entity is stored before Add for the same reason: a re-entrant assignment
				' of this same entity finds it already in place and stops.
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_TaxTariffGroupProjects.Add(Me)
					' Writes the field directly rather than through MW_MemberCourse, whose setter
					' would throw now that the reference holds a value; for example, assigning a
					' course whose ID is 4 sets the key to 4.
					Me._MW_MemberCourse = value.ID
				Else
					' Assigning Nothing empties the key, so the row is saved with a null
					' MW_MemberCourse.
					Me._MW_MemberCourse = New Nullable(Of Short)()
				End If
				' Only the reference name is reported; no separate PropertyChanged is raised for
				' the scalar key, even though it changed as well.
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property

	''' <summary>
	''' Same detach, attach and key-sync steps as MW_MemberCourse1, applied to the task reference
	''' and the MW_MemberTask key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_BI_TaxTariffGroupProject", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set(ByVal value As MW_MemberTask)
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((previousValue Is value)  _
						= false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.BI_TaxTariffGroupProjects.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_TaxTariffGroupProjects.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property

	''' <summary>
	''' Same steps again for the project type; assigning Nothing here clears
	''' MW_TariffGroupProjectType to null.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_BI_TaxTariffGroupProject", Storage:="_MW_TariffGroupProjectType1", ThisKey:="MW_TariffGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_TariffGroupProjectType1() As MW_TariffGroupProjectType
		Get
			Return Me._MW_TariffGroupProjectType1.Entity
		End Get
		Set(ByVal value As MW_TariffGroupProjectType)
			Dim previousValue As MW_TariffGroupProjectType = Me._MW_TariffGroupProjectType1.Entity
			If ((previousValue Is value)  _
						= false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_TariffGroupProjectType1.Entity = Nothing
					previousValue.BI_TaxTariffGroupProjects.Remove(Me)
				End If
				Me._MW_TariffGroupProjectType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_TaxTariffGroupProjects.Add(Me)
					Me._MW_TariffGroupProjectType = value.ID
				Else
					Me._MW_TariffGroupProjectType = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_TariffGroupProjectType1")
			End If
		End Set
	End Property

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Runs before each field is written, so a tracker can capture the original state;
	''' PropertyChangingEvent is the hidden delegate field that Visual Basic declares for the event,
	''' and the check skips raising it when nothing is subscribed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Runs after the write and names the property; unlike PropertyChanging, it builds a new args
	''' object on each call.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
