' Maps rows of dbo.MemberProfileLetter to LINQ to SQL entities, each optionally tied to one
' MemberProfile. Setters announce a change before and after writing, but only when the value
' really differs. The parent link is kept both as a raw key and as an EntityRef, and assigning the
' reference also moves this letter between the parents' MemberProfileLetters collections.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.MemberProfileLetter")>  _
Public Class MemberProfileLetter
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberProfile As System.Nullable(Of Decimal)
	
	Private _LetterDate As String
	
	Private _LetterSubject As String
	
	Private _LetterBody As String
	
	Private _LetterNo As String
	
	Private _MemberProfile1 As EntityRef(Of MemberProfile)
	
	Public Sub New()
		MyBase.New
		Me._MemberProfile1 = New EntityRef(Of MemberProfile)()
	End Sub
	
	''' <summary>
	''' The identity is assigned by the database and copied back after insert; a letter not yet
	''' saved reads 0.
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
	
	<Column(Storage:="_MemberProfile", DbType:="Decimal(36,0)")>  _
	Public Property MemberProfile() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberProfile
		End Get
		Set
			' Nothing and Nothing compare equal here, so clearing an already empty key raises no
			' events.
			If (Me._MemberProfile.Equals(value) = false) Then
				' After the reference is loaded or assigned, the raw key is locked; change the
				' parent through MemberProfile1 so key and object stay in agreement.
				If Me._MemberProfile1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberProfile = value
				Me.SendPropertyChanged("MemberProfile")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The date is kept as free text; nothing here parses or validates it.
	''' </summary>
	<Column(Storage:="_LetterDate", DbType:="NVarChar(50)")>  _
	Public Property LetterDate() As String
		Get
			Return Me._LetterDate
		End Get
		Set
			If (String.Equals(Me._LetterDate, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterDate = value
				Me.SendPropertyChanged("LetterDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_LetterSubject", DbType:="NVarChar(250)")>  _
	Public Property LetterSubject() As String
		Get
			Return Me._LetterSubject
		End Get
		Set
			If (String.Equals(Me._LetterSubject, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterSubject = value
				Me.SendPropertyChanged("LetterSubject")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NVarChar(MAX) has no practical length cap, unlike the other text columns.
	''' </summary>
	<Column(Storage:="_LetterBody", DbType:="NVarChar(MAX)")>  _
	Public Property LetterBody() As String
		Get
			Return Me._LetterBody
		End Get
		Set
			If (String.Equals(Me._LetterBody, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterBody = value
				Me.SendPropertyChanged("LetterBody")
			End If
		End Set
	End Property
	
	<Column(Storage:="_LetterNo", DbType:="NVarChar(250)")>  _
	Public Property LetterNo() As String
		Get
			Return Me._LetterNo
		End Get
		Set
			If (String.Equals(Me._LetterNo, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterNo = value
				Me.SendPropertyChanged("LetterNo")
			End If
		End Set
	End Property
	
	<Association(Name:="MemberProfile_MemberProfileLetter", Storage:="_MemberProfile1", ThisKey:="MemberProfile", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberProfile1() As MemberProfile
		Get
			Return Me._MemberProfile1.Entity
		End Get
		Set
			Dim previousValue As MemberProfile = Me._MemberProfile1.Entity
			' A first assignment passes even when equal to the unloaded Nothing, marking the
			' reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberProfile1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Clearing before Remove means a call back from the old parent's collection
					' finds nothing left to change.
					Me._MemberProfile1.Entity = Nothing
					previousValue.MemberProfileLetters.Remove(Me)
				End If
				Me._MemberProfile1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberProfileLetters.Add(Me)
					' Copying the parent's ID straight into the field avoids the locked
					' MemberProfile setter; with Nothing the key becomes empty.
					Me._MemberProfile = value.ID
				Else
					Me._MemberProfile = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberProfile1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' No event is raised while no handler is attached.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
