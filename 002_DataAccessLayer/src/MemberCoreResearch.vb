' Maps rows of dbo.MemberCoreResearch to objects for LINQ to SQL: plain text and audit columns,
' plus a MemberCore key paired with the MemberCore1 association to its parent MemberCore. Setting
' MemberCore1 writes the key and moves this row between parents' MemberCoreResearches collections,
' while setting MemberCore directly is refused once that reference is loaded or assigned. Every
' setter skips unchanged values and raises PropertyChanging before writing and PropertyChanged
' after.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.MemberCoreResearch")>  _
Public Class MemberCoreResearch
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One instance is shared by all objects of this class; its empty property name hides which
	''' property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Private Fields"
	Private _ID As Decimal
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _Description As String
	
	''' <summary>
	''' FinalDate and the audit dates are plain strings; nothing here parses or checks them.
	''' </summary>
	Private _FinalDate As String
	
	Private _CreatedDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	''' <summary>
	''' Holds the parent MemberCore; its HasLoadedOrAssignedValue flag locks the MemberCore key
	''' setter.
	''' </summary>
	Private _MemberCore1 As EntityRef(Of MemberCore)
	#End Region
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
		MyBase.New
		' The reference starts empty, so the MemberCore key is writable until the parent is loaded
		' or assigned.
		Me._MemberCore1 = New EntityRef(Of MemberCore)()
	End Sub
	
	''' <summary>
	''' Filled by the database on insert and copied back by AutoSync.OnInsert.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				' Once MemberCore1 holds a value, the key must change through it; throwing here,
				' before any event, keeps key and entity in step.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FinalDate", DbType:="NVarChar(50)")>  _
	Public Property FinalDate() As String
		Get
			Return Me._FinalDate
		End Get
		Set
			If (String.Equals(Me._FinalDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FinalDate = value
				Me.SendPropertyChanged("FinalDate")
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
	
	<Association(Name:="MemberCore_MemberCoreResearch", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			' Also enters on the first assignment, even of Nothing, which marks the reference
			' assigned and locks the key setter from then on.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Cleared before Remove, so code reached through Remove sees no parent on this
					' row.
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreResearches.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' Adds this row to the new parent's collection, then copies the parent's ID
					' into the key field; a parent with ID 7 leaves MemberCore at 7.
					value.MemberCoreResearches.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = Nothing
				End If
				' Only MemberCore1 is announced, not the MemberCore key that changed with it.
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Creates new args on each call so the changed property's name reaches listeners.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
