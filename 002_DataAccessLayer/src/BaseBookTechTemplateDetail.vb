' Maps one row of dbo.BaseBookTechTemplateDetail to an object that LINQ to SQL can query, track
' and save. Each column property compares the new value with the stored one and, only on a real
' change, raises PropertyChanging before writing its field and PropertyChanged after. The nullable
' group key and the BaseBookTechTemplateGroup1 reference share one foreign key: setting the
' reference rewrites the key and moves this object between the groups' detail collections, while
' setting the key directly is refused once the reference is loaded or assigned.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Table(Name:="dbo.BaseBookTechTemplateDetail")>  _
Public Class BaseBookTechTemplateDetail
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared args instance with an empty property name serves every PropertyChanging event, so
	''' nothing is allocated per change and handlers are not told which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _BaseBookTechTemplateGroup As System.Nullable(Of Decimal)
	
	Private _QuestionTitle As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _Score As System.Nullable(Of Double)
	
	''' <summary>
	''' Holds the group object, loaded on demand or assigned; its HasLoadedOrAssignedValue flag
	''' decides whether the raw key may still be set.
	''' </summary>
	Private _BaseBookTechTemplateGroup1 As EntityRef(Of BaseBookTechTemplateGroup)
	
	Public Sub New()
		MyBase.New
		Me._BaseBookTechTemplateGroup1 = CType(Nothing,EntityRef(Of BaseBookTechTemplateGroup))
	End Sub
	
	''' <summary>
	''' The database generates the identity, and AutoSync.OnInsert copies it back into this property
	''' after an insert, so a new object's ID stays 0 until it is saved.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseBookTechTemplateGroup", DbType:="Decimal(36,0)")>  _
	Public Property BaseBookTechTemplateGroup() As System.Nullable(Of Decimal)
		Get
			Return Me._BaseBookTechTemplateGroup
		End Get
		Set
			If (Me._BaseBookTechTemplateGroup.Equals(value) = false) Then
				' Once the group object is loaded or assigned, the key may change only through
				' BaseBookTechTemplateGroup1, so key and reference cannot disagree; a direct
				' change here then throws.
				If (Me._BaseBookTechTemplateGroup1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BaseBookTechTemplateGroup = value
				Me.SendPropertyChanged("BaseBookTechTemplateGroup")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_QuestionTitle", DbType:="NVarChar(4000)")>  _
	Public Property QuestionTitle() As String
		Get
			Return Me._QuestionTitle
		End Get
		Set
			If (String.Equals(Me._QuestionTitle, value) = false) Then
				Me.SendPropertyChanging
				Me._QuestionTitle = value
				Me.SendPropertyChanged("QuestionTitle")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Score", DbType:="Float")>  _
	Public Property Score() As System.Nullable(Of Double)
		Get
			Return Me._Score
		End Get
		Set
			If (Me._Score.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Score = value
				Me.SendPropertyChanged("Score")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseBookTechTemplateGroup_BaseBookTechTemplateDetail", Storage:="_BaseBookTechTemplateGroup1", ThisKey:="BaseBookTechTemplateGroup", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BaseBookTechTemplateGroup1() As BaseBookTechTemplateGroup
		Get
			Return Me._BaseBookTechTemplateGroup1.Entity
		End Get
		Set
			Dim previousValue As BaseBookTechTemplateGroup = Me._BaseBookTechTemplateGroup1.Entity
			' The OrElse branch lets the first assignment run even when it repeats the current
			' value: setting Nothing on a fresh object still marks the reference as assigned and
			' sets the key to Nothing.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BaseBookTechTemplateGroup1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before the old group's collection is updated, so
					' during that update this object no longer points at the old group.
					Me._BaseBookTechTemplateGroup1.Entity = Nothing
					previousValue.BaseBookTechTemplateDetails.Remove(Me)
				End If
				Me._BaseBookTechTemplateGroup1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BaseBookTechTemplateDetails.Add(Me)
					' The key field is written directly, bypassing the guarded key setter, which
					' would throw now that the reference holds a value; a group with ID 5 sets the
					' key to 5.
					Me._BaseBookTechTemplateGroup = value.ID
				Else
					Me._BaseBookTechTemplateGroup = CType(Nothing,System.Nullable(Of Decimal))
				End If
				' Only the reference's name is reported; no separate change event is raised for
				' the key column it rewrote.
				Me.SendPropertyChanged("BaseBookTechTemplateGroup1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Callers invoke this before a field is written; nothing is raised when no handler is
	''' attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
