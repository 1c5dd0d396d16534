' Maps each row of dbo.GasRefoundSanadValue to a LINQ to SQL entity holding a value, date and time
' strings, a comment, a letter number and creator and modifier audit fields. One foreign key links
' each row to a MemberCoreActivitySanad. That key is stored both as the raw key and as an
' EntityRef, and MemberCoreActivitySanad1 keeps the two equal while adding or removing this row in
' the parent's GasRefoundSanadValues collection. Setters raise PropertyChanging before writing and
' PropertyChanged after, and skip both when the new value equals the old one.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasRefoundSanadValue")>  _
Public Class GasRefoundSanadValue
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every PropertyChanging notification, so handlers are not told which property is
	''' about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	''' <summary>
	''' Dates and times are kept as plain strings in fixed-width NChar columns, so no date parsing
	''' or validation happens in this class.
	''' </summary>
	Private _SanadDate As String
	
	Private _SanadTime As String
	
	Private _SanadValue As Long
	
	Private _SanadComment As String
	
	Private _LetterNO As String
	
	Private _MemberCoreActivitySanad As Decimal
	
	''' <summary>
	''' Modifier is nullable while Creator is not, so a row that was never modified carries Nothing
	''' here and in ModifiedDate.
	''' </summary>
	Private _Modifier As Global.System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Integer
	
	Private _CreatedDate As String
	
	Private _MemberCoreActivitySanad1 As EntityRef(Of MemberCoreActivitySanad)
	
	Public Sub New()
		MyBase.New
		' Starts with an empty reference, so HasLoadedOrAssignedValue is false until the parent is
		' loaded or assigned.
		Me._MemberCoreActivitySanad1 = CType(Nothing,EntityRef(Of MemberCoreActivitySanad))
	End Sub
	
	''' <summary>
	''' The database assigns the key, and AutoSync reads it back on insert, so a new row shows 0
	''' until its changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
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
	''' The setter accepts Nothing, but the NOT NULL column needs a value by the time changes are
	''' submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property SanadDate() As String
		Get
			Return Me._SanadDate
		End Get
		Set
			' Shared String.Equals handles Nothing on either side and compares ordinally, so
			' changing "a" to "A" counts as a change and raises both events.
			If (String.Equals(Me._SanadDate, value) = false) Then
				Me.SendPropertyChanging
				Me._SanadDate = value
				Me.SendPropertyChanged("SanadDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadTime", DbType:="NChar(5) NOT NULL", CanBeNull:=false)>  _
	Public Property SanadTime() As String
		Get
			Return Me._SanadTime
		End Get
		Set
			If (String.Equals(Me._SanadTime, value) = false) Then
				Me.SendPropertyChanging
				Me._SanadTime = value
				Me.SendPropertyChanged("SanadTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Maps a BigInt to Long, so the value is a whole number with no fractional part.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadValue", DbType:="BigInt NOT NULL")>  _
	Public Property SanadValue() As Long
		Get
			Return Me._SanadValue
		End Get
		Set
			If ((Me._SanadValue = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._SanadValue = value
				Me.SendPropertyChanged("SanadValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX) puts no length limit on the comment, unlike LetterNO's 250 characters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadComment", DbType:="NVarChar(MAX) NOT NULL", CanBeNull:=false)>  _
	Public Property SanadComment() As String
		Get
			Return Me._SanadComment
		End Get
		Set
			If (String.Equals(Me._SanadComment, value) = false) Then
				Me.SendPropertyChanging
				Me._SanadComment = value
				Me.SendPropertyChanged("SanadComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNO", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
	Public Property LetterNO() As String
		Get
			Return Me._LetterNO
		End Get
		Set
			If (String.Equals(Me._LetterNO, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterNO = value
				Me.SendPropertyChanged("LetterNO")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivitySanad", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property MemberCoreActivitySanad() As Decimal
		Get
			Return Me._MemberCoreActivitySanad
		End Get
		Set
			If ((Me._MemberCoreActivitySanad = value)  _
						= false) Then
				' Once the parent object is loaded or assigned, the raw key must change through
				' MemberCoreActivitySanad1; setting it here throws instead.
				If Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreActivitySanad = value
				Me.SendPropertyChanged("MemberCoreActivitySanad")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Global.System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Nullable Equals counts Nothing and Nothing as equal, so clearing an empty Modifier
			' raises no events.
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
		Set
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Being a non-nullable Integer, Creator reads 0 on a new object until it is set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int NOT NULL")>  _
	Public Property Creator() As Integer
		Get
			Return Me._Creator
		End Get
		Set
			If ((Me._Creator = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_GasRefoundSanadValue", Storage:="_MemberCoreActivitySanad1", ThisKey:="MemberCoreActivitySanad", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreActivitySanad1() As MemberCoreActivitySanad
		Get
			Return Me._MemberCoreActivitySanad1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreActivitySanad = Me._MemberCoreActivitySanad1.Entity
			' Also runs when the reference has never been loaded or assigned, so assigning Nothing
			' to a fresh object still marks it as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Clearing the reference before the removal means any call back into this
					' setter meets Nothing already assigned and returns at once.
					Me._MemberCoreActivitySanad1.Entity = Nothing
					previousValue.GasRefoundSanadValues.Remove(Me)
				End If
				Me._MemberCoreActivitySanad1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasRefoundSanadValues.Add(Me)
					' Copies the parent's ID into the key field directly, without separate events;
					' for example, a parent with ID 7 sets MemberCoreActivitySanad to 7.
					Me._MemberCoreActivitySanad = value.ID
				Else
					' The key column is a non-nullable Decimal, so detaching the parent sets it to
					' 0 rather than NULL.
					Me._MemberCoreActivitySanad = CType(Nothing,Decimal)
				End If
				Me.SendPropertyChanged("MemberCoreActivitySanad1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raises nothing when no handler is attached, and reuses the shared empty-name args.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Creates new args carrying the changed property's name for each call.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
