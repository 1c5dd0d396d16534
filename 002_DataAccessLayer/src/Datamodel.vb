' LINQ to SQL entity classes for two tables: a project identity record whose date columns are
' stored as strings, and a status lookup table it points to. Every scalar setter compares the new
' value first, then raises PropertyChanging before storing and PropertyChanged after, so a
' change-tracking DataContext can capture the old state. ProjectIdentity keeps each foreign key
' twice, as a raw column field and as an EntityRef, and its association setters keep the key, the
' reference and the parent's ProjectIdentities collection in step. MW_IdentityStatuse's EntitySet
' callbacks route back through ProjectIdentity.MW_IdentityStatuse1, so adding to the set and
' assigning the reference end in the same state.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Data.Linq

<Table([Name]:="dbo.ProjectIdentity")> _
Public Class ProjectIdentity
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	''' <summary>
	''' One instance, shared by all ProjectIdentity objects, is reused for every changing
	''' notification, so listeners are never told which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal
	
    Private _ProjectNID As Nullable(Of Decimal)
	
	Private _IdentityNo As String
	
	Private _Datesurvey As String
	
	Private _Datedraft As String
	
	Private _DateIden As String
	
	Private _DateDeliver As String
	
	Private _MW_IdentityStatuse As Nullable(Of Short)
	
    Private _Modifier As Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
    Private _Creator As Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MW_IdentityStatuse1 As EntityRef(Of MW_IdentityStatuse)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
    Public Sub New()
        MyBase.New
        ' Resets to the default EntityRef, which reports HasLoadedOrAssignedValue as False until
        ' the reference is loaded or assigned; the foreign key setters rely on that flag.
        Me._MW_IdentityStatuse1 = CType(Nothing, EntityRef(Of MW_IdentityStatuse))
        Me._ProjectNID1 = CType(Nothing, EntityRef(Of ProjectNID))
    End Sub
	
    ''' <summary>
    ''' The database generates this identity value; AutoSync.OnInsert copies it back into _ID after
    ''' an insert, so a new object holds 0 until it is submitted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the current value raises no events, so the entity is not marked as
			' changed.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNID() As Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, while Nothing against 5 counts
			' as a change.
			If (Me._ProjectNID.Equals(value) = false) Then
				' Once the ProjectNID1 reference is loaded or assigned, changing only the raw key
				' would make it disagree with that object; the key must then be changed through
				' ProjectNID1.
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
    End Property
	
    <Column(Storage:="_IdentityNo", DbType:="NVarChar(250)")>  _
    Public Property IdentityNo() As String
		Get
			Return Me._IdentityNo
		End Get
		Set
			If (String.Equals(Me._IdentityNo, value) = false) Then
				Me.SendPropertyChanging
				Me._IdentityNo = value
				Me.SendPropertyChanged("IdentityNo")
			End If
		End Set
    End Property
	
    <Column(Storage:="_Datesurvey", DbType:="NVarChar(250)")>  _
    Public Property Datesurvey() As String
		Get
			Return Me._Datesurvey
		End Get
		Set
			If (String.Equals(Me._Datesurvey, value) = false) Then
				Me.SendPropertyChanging
				Me._Datesurvey = value
				Me.SendPropertyChanged("Datesurvey")
			End If
		End Set
    End Property
	
    <Column(Storage:="_Datedraft", DbType:="NVarChar(250)")>  _
    Public Property Datedraft() As String
		Get
			Return Me._Datedraft
		End Get
		Set
			If (String.Equals(Me._Datedraft, value) = false) Then
				Me.SendPropertyChanging
				Me._Datedraft = value
				Me.SendPropertyChanged("Datedraft")
			End If
		End Set
    End Property
	
    <Column(Storage:="_DateIden", DbType:="NVarChar(250)")>  _
    Public Property DateIden() As String
		Get
			Return Me._DateIden
		End Get
		Set
			If (String.Equals(Me._DateIden, value) = false) Then
				Me.SendPropertyChanging
				Me._DateIden = value
				Me.SendPropertyChanged("DateIden")
			End If
		End Set
    End Property
	
    <Column(Storage:="_DateDeliver", DbType:="NVarChar(250)")>  _
    Public Property DateDeliver() As String
		Get
			Return Me._DateDeliver
		End Get
		Set
			If (String.Equals(Me._DateDeliver, value) = false) Then
				Me.SendPropertyChanging
				Me._DateDeliver = value
				Me.SendPropertyChanged("DateDeliver")
			End If
		End Set
    End Property
	
    <Column(Storage:="_MW_IdentityStatuse", DbType:="SmallInt")>  _
    Public Property MW_IdentityStatuse() As Nullable(Of Short)
		Get
			Return Me._MW_IdentityStatuse
		End Get
		Set
			If (Me._MW_IdentityStatuse.Equals(value) = false) Then
				' Same guard as ProjectNID: after MW_IdentityStatuse1 has a value, change the
				' status through that property instead.
				If Me._MW_IdentityStatuse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_IdentityStatuse = value
				Me.SendPropertyChanged("MW_IdentityStatuse")
			End If
		End Set
    End Property
	
    <Column(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As Nullable(Of Integer)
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
    ''' NChar(10) is fixed width, so a value shorter than 10 characters is read back padded with
    ''' trailing spaces.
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
    Public Property Creator() As Nullable(Of Integer)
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
	
    <Association(Name:="MW_IdentityStatuse_ProjectIdentity", Storage:="_MW_IdentityStatuse1", ThisKey:="MW_IdentityStatuse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_IdentityStatuse1() As MW_IdentityStatuse
		Get
			Return Me._MW_IdentityStatuse1.Entity
		End Get
		Set
			Dim previousValue As MW_IdentityStatuse = Me._MW_IdentityStatuse1.Entity
			' The second condition lets the first assignment run even when both sides are Nothing,
			' so the reference becomes marked as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_IdentityStatuse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Clearing the reference before Remove matters: Remove calls the old parent's
					' detach callback, which sets this property to Nothing again; that nested call
					' sees equal values on an assigned reference and returns at once instead of
					' recursing.
					Me._MW_IdentityStatuse1.Entity = Nothing
					previousValue.ProjectIdentities.Remove(Me)
				End If
				' The new entity is stored before Add, so the attach callback's nested assignment
				' of the same parent is likewise a no-op.
				Me._MW_IdentityStatuse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ProjectIdentities.Add(Me)
					' Writes the key field directly, bypassing the MW_IdentityStatuse setter,
					' which would throw now that the reference has a value; no change event is
					' raised for the key itself.
					Me._MW_IdentityStatuse = value.ID
				Else
					' Clearing the reference also clears the key, e.g. a status of 3 becomes
					' Nothing.
					Me._MW_IdentityStatuse = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_IdentityStatuse1")
			End If
		End Set
	End Property
	
    <Association(Name:="ProjectNID_ProjectIdentity", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			' Same pattern as MW_IdentityStatuse1: detach from the old project before clearing,
			' store the new one before attaching, then copy its ID into _ProjectNID.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.ProjectIdentities.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ProjectIdentities.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' The events are raised only when at least one handler is attached.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			' Unlike the changing notification, each call builds new arguments carrying the
			' property name.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Table([Name]:="dbo.MW_IdentityStatuse")> _
Public Class MW_IdentityStatuse
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	''' <summary>
	''' A single empty-name argument object is shared by every MW_IdentityStatuse instance.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Not generated by the database, so the caller supplies the key, within the SmallInt range of
	''' -32768 to 32767.
	''' </summary>
	Private _ID As Short
	
	Private _Description As String
	
	Private _ProjectIdentities As EntitySet(Of ProjectIdentity)
	
	Public Sub New()
		MyBase.New
		' The callbacks run when a ProjectIdentity is added to or removed from this set, keeping
		' each child's reference and key aligned with its membership.
		Me._ProjectIdentities = New EntitySet(Of ProjectIdentity)(AddressOf Me.attach_ProjectIdentities, AddressOf Me.detach_ProjectIdentities)
	End Sub
	
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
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
	
	''' <summary>
	''' The reverse side of the association declared on ProjectIdentity.MW_IdentityStatuse1: this
	''' row's ID matches each child's MW_IdentityStatuse column.
	''' </summary>
	<Association(Name:="MW_IdentityStatuse_ProjectIdentity", Storage:="_ProjectIdentities", ThisKey:="ID", OtherKey:="MW_IdentityStatuse")>  _
    Public Property ProjectIdentities() As EntitySet(Of ProjectIdentity)
		Get
			Return Me._ProjectIdentities
		End Get
		Set
			' Assign copies value's items into the existing set rather than replacing the set, so
			' the callbacks wired in the constructor remain attached.
			Me._ProjectIdentities.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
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
	
	''' <summary>
	''' Routing through the child's setter moves it off any previous status and copies this ID into
	''' its key.
	''' </summary>
	Private Sub attach_ProjectIdentities(ByVal entity As ProjectIdentity)
		Me.SendPropertyChanging
		entity.MW_IdentityStatuse1 = Me
	End Sub
	
	Private Sub detach_ProjectIdentities(ByVal entity As ProjectIdentity)
		Me.SendPropertyChanging
		' Setting the reference to Nothing also sets the child's MW_IdentityStatuse key to
		' Nothing.
		entity.MW_IdentityStatuse1 = Nothing
	End Sub
End Class
