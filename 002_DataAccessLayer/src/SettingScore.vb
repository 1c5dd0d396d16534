' Maps one row of dbo.SettingScore for LINQ to SQL, with an identity key, a month count, audit
' columns and a nullable key to one MW_BaseGroupProjectType parent. Setters raise
' PropertyChanging, write the field and raise PropertyChanged only when the value differs. The
' MW_BaseGroupProjectType1 reference and the MW_BaseGroupProjectType key are kept in step, and the
' parent's SettingScores collection is updated whenever the reference changes. After the reference
' is loaded or assigned, the key can only change through it.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.SettingScore")>  _
Public Class SettingScore
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every PropertyChanging event; its empty property name tells handlers that
	''' something changes but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _MW_BaseGroupProjectType As System.Nullable(Of Short)
	
	Private _MonthCount As System.Nullable(Of Short)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MW_BaseGroupProjectType1 As EntityRef(Of MW_BaseGroupProjectType)
	
	Public Sub New()
		MyBase.New
		' The reference starts empty, so the key property can be set directly until a parent is
		' loaded or assigned.
		Me._MW_BaseGroupProjectType1 = New EntityRef(Of MW_BaseGroupProjectType)
	End Sub
	
	''' <summary>
	''' Int identity generated by the database and copied back after insert by AutoSync.OnInsert. It
	''' reads 0 on an unsaved object.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_BaseGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_BaseGroupProjectType() As System.Nullable(Of Short)
		Get
			Return Me._MW_BaseGroupProjectType
		End Get
		Set
			If (Me._MW_BaseGroupProjectType.Equals(value) = false) Then
				' Throws once the reference is loaded or assigned, so the key cannot drift away
				' from the referenced parent's ID.
				If Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_BaseGroupProjectType = value
				Me.SendPropertyChanged("MW_BaseGroupProjectType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MonthCount", DbType:="SmallInt")>  _
	Public Property MonthCount() As System.Nullable(Of Short)
		Get
			Return Me._MonthCount
		End Get
		Set
			If (Me._MonthCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MonthCount = value
				Me.SendPropertyChanged("MonthCount")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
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
	''' NChar(10) pads shorter values with trailing spaces in SQL Server, so a value read back may
	''' not equal the unpadded string that was written.
	''' </summary>
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_Creator", DbType:="Int")>  _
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
	
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	<Association(Name:="MW_BaseGroupProjectType_SettingScore", Storage:="_MW_BaseGroupProjectType1", ThisKey:="MW_BaseGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_BaseGroupProjectType1() As MW_BaseGroupProjectType
		Get
			Return Me._MW_BaseGroupProjectType1.Entity
		End Get
		Set
			Dim previousValue As MW_BaseGroupProjectType = Me._MW_BaseGroupProjectType1.Entity
			' Also runs for an unchanged value when the reference was never loaded or assigned.
			' Setting Nothing on a new object therefore marks the reference as assigned and blocks
			' later direct key changes.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Clearing the reference before removing this row from the old parent's
					' SettingScores turns any re-entrant set to Nothing during that Remove into a
					' no-op.
					Me._MW_BaseGroupProjectType1.Entity = Nothing
					previousValue.SettingScores.Remove(Me)
				End If
				Me._MW_BaseGroupProjectType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.SettingScores.Add(Me)
					' The key is written to the field, bypassing the guarded setter that would now
					' throw. A parent with ID 5 leaves MW_BaseGroupProjectType at 5.
					Me._MW_BaseGroupProjectType = value.ID
				Else
					Me._MW_BaseGroupProjectType = Nothing
				End If
				Me.SendPropertyChanged("MW_BaseGroupProjectType1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before each write only when a handler is attached. SendPropertyChanged follows the
	''' write with the changed property's name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
