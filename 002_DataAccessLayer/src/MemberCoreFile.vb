' Maps one row of dbo.MemberCoreFile to an object for LINQ to SQL, with scalar columns exposed as
' properties that raise change notifications. Five of the columns are foreign keys, and each is
' paired with an EntityRef that holds the related object. Setting an association property rewrites
' the matching key column and moves this row between the parents' MemberCoreFiles collections.
' Once an association has been loaded or assigned, writing the raw key property throws. Key
' changes must then go through the object property. Every setter follows the same order: compare,
' raise PropertyChanging, write the field, then raise PropertyChanged.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.MemberCoreFile")> _
Public Class MemberCoreFile
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared argument object with an empty property name is reused for every PropertyChanging
	''' raise, so listeners are told that something is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Identity primary key; it stays 0 on a new object until the database assigns a value on
	''' insert.
	''' </summary>
	Private _ID As Decimal
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _BI_ArchiveFileType As System.Nullable(Of Short)
	
	Private _FileUrl As String
	
	Private _Description As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _Comment As String
	
	Private _MemberCoreFileHistory As System.Nullable(Of Decimal)
	
	Private _MemberCoreForm As System.Nullable(Of Decimal)
	
	Private _UserFullName As String
	
	Private _TokenInfo As String
	
	Private _TokenDateTime As String
	
	Private _TokenIP As String
	
	''' <summary>
	''' Each EntityRef field below holds the related parent object, while the matching underscore
	''' key field above holds only its numeric ID. The association setters keep the two in step.
	''' </summary>
	Private _BI_ArchiveFileType1 As EntityRef(Of BI_ArchiveFileType)
	
	Private _MemberCoreFileHistory1 As EntityRef(Of MemberCoreFileHistory)
	
	Private _MemberCoreForm1 As EntityRef(Of MemberCoreForm)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	Public Sub New()
		' All five references start empty, so HasLoadedOrAssignedValue is False and the raw key
		' setters may still be used until a related object is loaded or assigned.
		MyBase.New
		Me._BI_ArchiveFileType1 = New EntityRef(Of BI_ArchiveFileType)()
		Me._MemberCoreFileHistory1 = New EntityRef(Of MemberCoreFileHistory)()
		Me._MemberCoreForm1 = New EntityRef(Of MemberCoreForm)()
		Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
		Me._MemberCore1 = New EntityRef(Of MemberCore)()
	End Sub
	
	''' <summary>
	''' IsDbGenerated with AutoSync.OnInsert means the database produces this value and it is read
	''' back into the object after an insert is submitted.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Notifications fire only when the value really differs, so assigning the current
			' value again does not raise any change events.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			' Nullable Equals treats Nothing as equal to Nothing, so clearing an already empty key
			' does nothing, while changing Nothing to 5 counts as a change.
			If (Me._ProjectNID.Equals(value) = false) Then
				' After the ProjectNID1 reference has been loaded or assigned, the key can no
				' longer be set directly; assign ProjectNID1 instead so the key and the object
				' cannot disagree.
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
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
				' Same guard as ProjectNID: once MemberCore1 holds a loaded or assigned value,
				' change the link through MemberCore1.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_ArchiveFileType", DbType:="SmallInt")>  _
	Public Property BI_ArchiveFileType() As System.Nullable(Of Short)
		Get
			Return Me._BI_ArchiveFileType
		End Get
		Set
			If (Me._BI_ArchiveFileType.Equals(value) = false) Then
				' Same guard applies through BI_ArchiveFileType1.
				If Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_ArchiveFileType = value
				Me.SendPropertyChanged("BI_ArchiveFileType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FileUrl", DbType:="NVarChar(2500)")>  _
	Public Property FileUrl() As String
		Get
			Return Me._FileUrl
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so
			' "a" to "A" is a change but Nothing to Nothing is not.
			If (String.Equals(Me._FileUrl, value) = false) Then
				Me.SendPropertyChanging
				Me._FileUrl = value
				Me.SendPropertyChanged("FileUrl")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Description", DbType:="NVarChar(500)")>  _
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
	''' The date is kept as text in a fixed-width NChar(10) column, so shorter values come back from
	''' the database padded with trailing spaces.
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
	
	''' <summary>
	''' Same text storage as ModifiedDate; no date parsing or validation happens here.
	''' </summary>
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
	
	<Column(Storage:="_Comment", DbType:="NVarChar(3500)")>  _
	Public Property Comment() As String
		Get
			Return Me._Comment
		End Get
		Set
			If (String.Equals(Me._Comment, value) = false) Then
				Me.SendPropertyChanging
				Me._Comment = value
				Me.SendPropertyChanged("Comment")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MemberCoreFileHistory", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreFileHistory() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreFileHistory
		End Get
		Set
			If (Me._MemberCoreFileHistory.Equals(value) = false) Then
				' Same foreign key guard applies through MemberCoreFileHistory1.
				If Me._MemberCoreFileHistory1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreFileHistory = value
				Me.SendPropertyChanged("MemberCoreFileHistory")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MemberCoreForm", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreForm() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreForm
		End Get
		Set
			If (Me._MemberCoreForm.Equals(value) = false) Then
				' Same foreign key guard applies through MemberCoreForm1.
				If Me._MemberCoreForm1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreForm = value
				Me.SendPropertyChanged("MemberCoreForm")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(250) is fixed width, so names read back carry trailing spaces up to 250 characters.
	''' </summary>
	<Column(Storage:="_UserFullName", DbType:="NChar(250)")>  _
	Public Property UserFullName() As String
		Get
			Return Me._UserFullName
		End Get
		Set
			If (String.Equals(Me._UserFullName, value) = false) Then
				Me.SendPropertyChanging
				Me._UserFullName = value
				Me.SendPropertyChanged("UserFullName")
			End If
		End Set
	End Property
	
	<Column(Storage:="_TokenInfo", DbType:="NVarChar(4000)")>  _
	Public Property TokenInfo() As String
		Get
			Return Me._TokenInfo
		End Get
		Set
			If (String.Equals(Me._TokenInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._TokenInfo = value
				Me.SendPropertyChanged("TokenInfo")
			End If
		End Set
	End Property
	
	<Column(Storage:="_TokenDateTime", DbType:="NVarChar(250)")>  _
	Public Property TokenDateTime() As String
		Get
			Return Me._TokenDateTime
		End Get
		Set
			If (String.Equals(Me._TokenDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._TokenDateTime = value
				Me.SendPropertyChanged("TokenDateTime")
			End If
		End Set
	End Property
	
	<Column(Storage:="_TokenIP", DbType:="NVarChar(250)")>  _
	Public Property TokenIP() As String
		Get
			Return Me._TokenIP
		End Get
		Set
			If (String.Equals(Me._TokenIP, value) = false) Then
				Me.SendPropertyChanging
				Me._TokenIP = value
				Me.SendPropertyChanged("TokenIP")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ThisKey names the local BI_ArchiveFileType column and OtherKey names the parent's ID.
	''' IsForeignKey marks this class as the child side that holds the key.
	''' </summary>
	<Association(Name:="BI_ArchiveFileType_MemberCoreFile", Storage:="_BI_ArchiveFileType1", ThisKey:="BI_ArchiveFileType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ArchiveFileType1() As BI_ArchiveFileType
		Get
			Return Me._BI_ArchiveFileType1.Entity
		End Get
		Set
			Dim previousValue As BI_ArchiveFileType = Me._BI_ArchiveFileType1.Entity
			' The setter is also entered when the reference was never loaded or assigned.
			' Assigning Nothing to a fresh object still marks the reference as assigned, which
			' locks the raw key setter.
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The old parent is unlinked and this row removed from its MemberCoreFiles
				' collection before the new parent is attached, so the row is never listed under
				' two parents.
				If (Not (previousValue) Is Nothing) Then
					Me._BI_ArchiveFileType1.Entity = Nothing
					previousValue.MemberCoreFiles.Remove(Me)
				End If
				Me._BI_ArchiveFileType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreFiles.Add(Me)
					' The key field is written directly rather than through BI_ArchiveFileType,
					' because that setter would now throw. For example, assigning a type whose ID
					' is 3 sets the key to 3, and assigning Nothing clears it.
					Me._BI_ArchiveFileType = value.ID
				Else
					Me._BI_ArchiveFileType = Nothing
				End If
				Me.SendPropertyChanged("BI_ArchiveFileType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links MemberCoreFileHistory to the history row's ID; the setter below follows the same
	''' unlink, relink and key-copy steps as BI_ArchiveFileType1.
	''' </summary>
	<Association(Name:="MemberCoreFileHistory_MemberCoreFile", Storage:="_MemberCoreFileHistory1", ThisKey:="MemberCoreFileHistory", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreFileHistory1() As MemberCoreFileHistory
		Get
			Return Me._MemberCoreFileHistory1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreFileHistory = Me._MemberCoreFileHistory1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._MemberCoreFileHistory1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCoreFileHistory1.Entity = Nothing
					previousValue.MemberCoreFiles.Remove(Me)
				End If
				Me._MemberCoreFileHistory1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreFiles.Add(Me)
					' Copies the parent's ID into the key field, bypassing the guarded setter.
					Me._MemberCoreFileHistory = value.ID
				Else
					Me._MemberCoreFileHistory = Nothing
				End If
				Me.SendPropertyChanged("MemberCoreFileHistory1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links MemberCoreForm to the form's ID, with the same two-sided update as the other
	''' associations.
	''' </summary>
	<Association(Name:="MemberCoreForm_MemberCoreFile", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreForm1() As MemberCoreForm
		Get
			Return Me._MemberCoreForm1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCoreForm1.Entity = Nothing
					previousValue.MemberCoreFiles.Remove(Me)
				End If
				Me._MemberCoreForm1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreFiles.Add(Me)
					' Key copied from the new form's ID, or cleared below when the form is
					' Nothing.
					Me._MemberCoreForm = value.ID
				Else
					Me._MemberCoreForm = Nothing
				End If
				Me.SendPropertyChanged("MemberCoreForm1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links ProjectNID to the parent's ID; the property and its class share the name of the key
	''' column.
	''' </summary>
	<Association(Name:="ProjectNID_MemberCoreFile", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.MemberCoreFiles.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreFiles.Add(Me)
					' Keeps the raw ProjectNID column equal to the attached parent's ID.
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = Nothing
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links MemberCore to the parent's ID, using the same sequence as the other four associations.
	''' </summary>
	<Association(Name:="MemberCore_MemberCoreFile", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreFiles.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreFiles.Add(Me)
					' Keeps the raw MemberCore column equal to the attached parent's ID.
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = Nothing
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised by every setter before its field changes, giving change trackers a chance to capture
	''' the original values.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after the field changes, carrying the property name, including the association names
	''' such as "MemberCore1".
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raises only when a handler is attached. Setters call this before writing the field, so the
	''' order must be kept when adding new properties.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Creates new arguments on each call so listeners learn which property changed, unlike the
	''' shared empty-name arguments used for changing.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
