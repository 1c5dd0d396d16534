' Maps rows of dbo.MemberProfilePayment to LINQ to SQL entities recording a payment attempt for a
' MemberProfile, with its date, time, amount and any error code and description. Each setter
' compares the new value with the stored one and, only on a difference, raises PropertyChanging,
' writes the field and raises PropertyChanged naming the property. The parent link is held both as
' a raw key and as an EntityRef; while the reference is loaded or assigned, the key changes only
' through MemberProfile1, whose setter also updates both parents' MemberProfilePayments
' collections.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.MemberProfilePayment")>  _
Public Class MemberProfilePayment
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every PropertyChanging event, so no allocation occurs per change
	''' and listeners are not told the property name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberProfile As System.Nullable(Of Decimal)
	
	Private _RusmNo As String
	
	Private _PaymentDate As String
	
	Private _PaymentTime As String
	
	Private _PaymentValue As System.Nullable(Of Integer)
	
	Private _ErrorCode As String
	
	Private _ErrorDescription As String
	
	Private _MemberProfile1 As EntityRef(Of MemberProfile)
	
	Public Sub New()
		MyBase.New
		Me._MemberProfile1 = New EntityRef(Of MemberProfile)()
	End Sub
	
	''' <summary>
	''' The database assigns the identity on insert and AutoSync reads it back into this field.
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
			' Nullable Equals treats two empty keys as equal, so only a real change proceeds.
			If (Me._MemberProfile.Equals(value) = false) Then
				' Changing the key while the reference holds an object would split them; the
				' exception forces the change through MemberProfile1.
				If Me._MemberProfile1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberProfile = value
				Me.SendPropertyChanged("MemberProfile")
			End If
		End Set
	End Property
	
	<Column(Storage:="_RusmNo", DbType:="NVarChar(250)")>  _
	Public Property RusmNo() As String
		Get
			Return Me._RusmNo
		End Get
		Set
			If (String.Equals(Me._RusmNo, value) = false) Then
				Me.SendPropertyChanging
				Me._RusmNo = value
				Me.SendPropertyChanged("RusmNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Date and time are separate free-text columns; the setters neither combine nor validate them.
	''' </summary>
	<Column(Storage:="_PaymentDate", DbType:="NVarChar(50)")>  _
	Public Property PaymentDate() As String
		Get
			Return Me._PaymentDate
		End Get
		Set
			If (String.Equals(Me._PaymentDate, value) = false) Then
				Me.SendPropertyChanging
				Me._PaymentDate = value
				Me.SendPropertyChanged("PaymentDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PaymentTime", DbType:="NVarChar(50)")>  _
	Public Property PaymentTime() As String
		Get
			Return Me._PaymentTime
		End Get
		Set
			If (String.Equals(Me._PaymentTime, value) = false) Then
				Me.SendPropertyChanging
				Me._PaymentTime = value
				Me.SendPropertyChanged("PaymentTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable, so a payment with no recorded amount stores NULL rather than 0.
	''' </summary>
	<Column(Storage:="_PaymentValue", DbType:="Int")>  _
	Public Property PaymentValue() As System.Nullable(Of Integer)
		Get
			Return Me._PaymentValue
		End Get
		Set
			' Nothing and 0 are not equal under Nullable Equals, so replacing Nothing with 0
			' raises both events.
			If (Me._PaymentValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PaymentValue = value
				Me.SendPropertyChanged("PaymentValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' String.Equals treats Nothing and an empty string as different, so setting an empty code over
	''' Nothing counts as a change.
	''' </summary>
	<Column(Storage:="_ErrorCode", DbType:="NVarChar(50)")>  _
	Public Property ErrorCode() As String
		Get
			Return Me._ErrorCode
		End Get
		Set
			If (String.Equals(Me._ErrorCode, value) = false) Then
				Me.SendPropertyChanging
				Me._ErrorCode = value
				Me.SendPropertyChanged("ErrorCode")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ErrorDescription", DbType:="NVarChar(250)")>  _
	Public Property ErrorDescription() As String
		Get
			Return Me._ErrorDescription
		End Get
		Set
			If (String.Equals(Me._ErrorDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._ErrorDescription = value
				Me.SendPropertyChanged("ErrorDescription")
			End If
		End Set
	End Property
	
	<Association(Name:="MemberProfile_MemberProfilePayment", Storage:="_MemberProfile1", ThisKey:="MemberProfile", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberProfile1() As MemberProfile
		Get
			Return Me._MemberProfile1.Entity
		End Get
		Set
			Dim previousValue As MemberProfile = Me._MemberProfile1.Entity
			' The OrElse admits a first assignment that equals the unloaded Nothing, so the
			' reference becomes marked as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberProfile1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is emptied before the old parent's collection drops this
					' payment, so a call back into this setter finds no change.
					Me._MemberProfile1.Entity = Nothing
					previousValue.MemberProfilePayments.Remove(Me)
				End If
				Me._MemberProfile1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberProfilePayments.Add(Me)
					' The key field is set directly because the MemberProfile setter would throw
					' now that the reference is assigned; a parent with ID 12 leaves MemberProfile
					' reading 12.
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
		' Nothing is raised while the event has no handlers.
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
