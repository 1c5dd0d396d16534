' Maps one row of dbo.MemberCoreRuleforActivityAgent to a LINQ to SQL entity with an integer
' identity key, paired From/End range columns, audit columns and a SmallInt link to MW_Validation.
' Every setter exits without events when the value is unchanged; otherwise it raises
' PropertyChanging, stores the value, then raises PropertyChanged with the property's name. The
' MW_Validation key and the MW_Validation1 reference are kept in step: assigning the reference
' updates the key and the related object's MemberCoreRuleforActivityAgents collection, and the key
' setter throws once the reference holds a value.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Table(Name:="dbo.MemberCoreRuleforActivityAgent")>  _
Public Class MemberCoreRuleforActivityAgent
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by all instances and raised with an empty name, so PropertyChanging handlers learn
	''' only that some property of this object is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _FromMetraj As System.Nullable(Of Integer)
	
	Private _EndMetraj As System.Nullable(Of Integer)
	
	Private _DurationInMonth As System.Nullable(Of Short)
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _FromFloor As System.Nullable(Of Integer)
	
	Private _EndFloor As System.Nullable(Of Integer)
	
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	
	Public Sub New()
		MyBase.New
		Me._MW_Validation1 = CType(Nothing,EntityRef(Of MW_Validation))
	End Sub
	
	''' <summary>
	''' The identity is produced by the database and read back on insert through AutoSync.OnInsert;
	''' until then the property holds the Integer default 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	''' <summary>
	''' The setters impose no ordering between a From value and its End value; any pair, including
	''' Nothing on either side, is stored as given.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromMetraj", DbType:="Int")>  _
	Public Property FromMetraj() As System.Nullable(Of Integer)
		Get
			Return Me._FromMetraj
		End Get
		Set
			' Nullable Equals counts two Nothing values as equal, so reassigning Nothing or the
			' same number raises no events.
			If (Me._FromMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FromMetraj = value
				Me.SendPropertyChanged("FromMetraj")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndMetraj", DbType:="Int")>  _
	Public Property EndMetraj() As System.Nullable(Of Integer)
		Get
			Return Me._EndMetraj
		End Get
		Set
			If (Me._EndMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EndMetraj = value
				Me.SendPropertyChanged("EndMetraj")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Short matches the SmallInt column, so values are limited to -32768 through 32767.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DurationInMonth", DbType:="SmallInt")>  _
	Public Property DurationInMonth() As System.Nullable(Of Short)
		Get
			Return Me._DurationInMonth
		End Get
		Set
			If (Me._DurationInMonth.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DurationInMonth = value
				Me.SendPropertyChanged("DurationInMonth")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As System.Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				' If MW_Validation1 has already been loaded or assigned, the key must change
				' through that reference instead; changing it here throws
				' ForeignKeyReferenceAlreadyHasValueException.
				If (Me._MW_Validation1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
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
	''' NChar(10) is fixed-length: SQL Server pads a shorter value with spaces, so a 7-character
	''' value comes back as 10 characters and then compares unequal to the original string.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromFloor", DbType:="Int")>  _
	Public Property FromFloor() As System.Nullable(Of Integer)
		Get
			Return Me._FromFloor
		End Get
		Set
			If (Me._FromFloor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FromFloor = value
				Me.SendPropertyChanged("FromFloor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndFloor", DbType:="Int")>  _
	Public Property EndFloor() As System.Nullable(Of Integer)
		Get
			Return Me._EndFloor
		End Get
		Set
			If (Me._EndFloor.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EndFloor = value
				Me.SendPropertyChanged("EndFloor")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_MemberCoreRuleforActivityAgent", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			' Runs on a different object, or on the first assignment even of the same value, so
			' the reference becomes marked as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Clearing the reference first means this object no longer points at the old
					' MW_Validation while it is removed from that object's collection.
					Me._MW_Validation1.Entity = Nothing
					previousValue.MemberCoreRuleforActivityAgents.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreRuleforActivityAgents.Add(Me)
					' The key is written to the field, not through the guarded setter, which would
					' throw now that MW_Validation1 holds a value; the ID is stored in a Short? to
					' match the SmallInt column.
					Me._MW_Validation = value.ID
				Else
					' Assigning Nothing to the reference also clears the key, so the row is saved
					' with no MW_Validation.
					Me._MW_Validation = CType(Nothing,System.Nullable(Of Short))
				End If
				' Only MW_Validation1 is announced; no PropertyChanged is raised for the
				' MW_Validation key rewritten above.
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised after the field is written and only when a handler is attached; the name passed
	''' identifies which property changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
