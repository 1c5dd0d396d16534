' Maps one row of table dbo.MemberCoreValidation to an object that LINQ to SQL can query, track
' and save. Each Column attribute ties a property to a private field. Every setter follows the
' same order: skip if the value is unchanged, raise PropertyChanging, store the value, then raise
' PropertyChanged with the property name. Three foreign keys each appear twice, once as a scalar
' key column and once as an entity property backed by an EntityRef. The entity setters keep the
' key field and the parent's MemberCoreValidations collection in step, and once a related entity
' is loaded or assigned its scalar key can no longer be set directly.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.MemberCoreValidation")> _
Public Class MemberCoreValidation
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging notification,
	''' so listeners learn that the object is about to change but not which property; the name only
	''' arrives afterwards through SendPropertyChanged.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _BI_ValidationComment As System.Nullable(Of Integer)
	
	Private _CommentVaidation As String
	
	Private _FromDateValidation As String
	
	Private _EndDateValidation As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	''' <summary>
	''' Each EntityRef holds the related row for one foreign key, whether loaded or assigned in
	''' code; its HasLoadedOrAssignedValue flag is what the scalar key setters check before allowing
	''' a direct change.
	''' </summary>
	Private _BI_ValidationComment1 As EntityRef(Of BI_ValidationComment)
	
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	''' <summary>
	''' Starting each EntityRef empty leaves HasLoadedOrAssignedValue false, so a fresh object may
	''' set MemberCore, MW_Validation and BI_ValidationComment as plain numbers.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_ValidationComment1 = New EntityRef(Of BI_ValidationComment)
		Me._MW_Validation1 = New EntityRef(Of MW_Validation)
		Me._MemberCore1 = New EntityRef(Of MemberCore)
	End Sub
	
	''' <summary>
	''' The database generates this key on insert, and AutoSync.OnInsert copies it back into _ID
	''' after the insert, so code normally reads it rather than sets it.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Comparing before storing means assigning the same value raises no events and does
			' not mark the row as changed.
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
			' Nullable Equals treats two empty values as equal and treats an empty value as
			' different from any number, so setting Nothing over 5 counts as a change.
			If (Me._MemberCore.Equals(value) = false) Then
				' Once MemberCore1 holds a loaded or assigned entity, the key can only change
				' through MemberCore1; writing the number directly would let key and entity
				' disagree, so this throws instead.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				' PropertyChanging comes before the field is written so a change tracker listening
				' to it still sees the old state.
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As System.Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				If Me._MW_Validation1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_ValidationComment", DbType:="Int")>  _
	Public Property BI_ValidationComment() As System.Nullable(Of Integer)
		Get
			Return Me._BI_ValidationComment
		End Get
		Set
			If (Me._BI_ValidationComment.Equals(value) = false) Then
				If Me._BI_ValidationComment1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_ValidationComment = value
				Me.SendPropertyChanged("BI_ValidationComment")
			End If
		End Set
	End Property
	
	<Column(Storage:="_CommentVaidation", DbType:="NVarChar(2500)")>  _
	Public Property CommentVaidation() As String
		Get
			Return Me._CommentVaidation
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side; Nothing and an empty string
			' count as different, so swapping one for the other raises both events.
			If (String.Equals(Me._CommentVaidation, value) = false) Then
				Me.SendPropertyChanging
				Me._CommentVaidation = value
				Me.SendPropertyChanged("CommentVaidation")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed-length, so SQL Server pads shorter stored text with spaces and a value
	''' read back may differ from what was written.
	''' </summary>
	<Column(Storage:="_FromDateValidation", DbType:="NChar(10)")>  _
	Public Property FromDateValidation() As String
		Get
			Return Me._FromDateValidation
		End Get
		Set
			If (String.Equals(Me._FromDateValidation, value) = false) Then
				Me.SendPropertyChanging
				Me._FromDateValidation = value
				Me.SendPropertyChanged("FromDateValidation")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EndDateValidation", DbType:="NChar(10)")>  _
	Public Property EndDateValidation() As String
		Get
			Return Me._EndDateValidation
		End Get
		Set
			If (String.Equals(Me._EndDateValidation, value) = false) Then
				Me.SendPropertyChanging
				Me._EndDateValidation = value
				Me.SendPropertyChanged("EndDateValidation")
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
	
	''' <summary>
	''' Navigates to the BI_ValidationComment row whose ID equals this row's BI_ValidationComment
	''' key; once that row is loaded, this setter is the only way to change the key.
	''' </summary>
	<Association(Name:="BI_ValidationComment_MemberCoreValidation", Storage:="_BI_ValidationComment1", ThisKey:="BI_ValidationComment", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ValidationComment1() As BI_ValidationComment
		Get
			Return Me._BI_ValidationComment1.Entity
		End Get
		Set
			Dim previousValue As BI_ValidationComment = Me._BI_ValidationComment1.Entity
			' The body runs when the entity changes or when the reference was never loaded or
			' assigned; in the latter case even assigning Nothing marks it assigned and clears the
			' key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ValidationComment1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The old parent is detached on this side first, then loses this row from its
					' collection, so neither side still points at the other.
					Me._BI_ValidationComment1.Entity = Nothing
					previousValue.MemberCoreValidations.Remove(Me)
				End If
				Me._BI_ValidationComment1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreValidations.Add(Me)
					' Writes the field rather than the BI_ValidationComment property, because that
					' setter would now throw; for a parent whose ID is 7 the key becomes 7.
					Me._BI_ValidationComment = value.ID
				Else
					' Clearing the entity empties the nullable key, so the row is saved with NULL
					' in that column.
					Me._BI_ValidationComment = Nothing
				End If
				Me.SendPropertyChanged("BI_ValidationComment1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Follows the same steps as BI_ValidationComment1, keeping the MW_Validation key and that
	''' parent's collection in step.
	''' </summary>
	<Association(Name:="MW_Validation_MemberCoreValidation", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.MemberCoreValidations.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreValidations.Add(Me)
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = Nothing
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	<Association(Name:="MemberCore_MemberCoreValidation", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreValidations.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreValidations.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = Nothing
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The shared, nameless event is raised only when a handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, each call builds new arguments that carry the property name just
	''' written.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
