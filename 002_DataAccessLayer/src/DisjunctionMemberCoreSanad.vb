' Maps rows of the disjunction.DisjunctionMemberCoreSanad table to objects for LINQ to SQL. Each
' scalar column is a private field behind a property that raises PropertyChanging before a real
' change and PropertyChanged after it, so a DataContext can track edits. Four foreign-key columns
' are each paired with an EntityRef association. Setting the association object rewrites the
' matching key field and moves this row between the old and new parents'
' DisjunctionMemberCoreSanads collections. Writing a raw key after its association has been loaded
' or assigned throws, so callers should change a link through one side only.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="disjunction.DisjunctionMemberCoreSanad")> _
Public Class DisjunctionMemberCoreSanad
  Implements INotifyPropertyChanging, INotifyPropertyChanged

  ''' <summary>
  ''' One shared instance with an empty property name is reused for every PropertyChanging raise, so
  ''' nothing is allocated per change, but listeners cannot tell which property is about to change.
  ''' </summary>
  Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

  ''' <summary>
  ''' Database-generated identity; it stays 0 on a new object until insert, when AutoSync.OnInsert
  ''' copies the generated value back into this field.
  ''' </summary>
  Private _ID As Decimal

  ''' <summary>
  ''' Required key of the related capacity row; the DisjunctionMemberCoreCapcity1 setter overwrites
  ''' it with the parent's ID.
  ''' </summary>
  Private _DisjunctionMemberCoreCapcity As Decimal

  ''' <summary>
  ''' Nullable key; Nothing means no MemberCore row is linked.
  ''' </summary>
  Private _MemberCore As Nullable(Of Decimal)

  ''' <summary>
  ''' Date and time are kept as free text of up to 50 characters, with no parsing or checking here.
  ''' </summary>
  Private _SanadDate As String

  Private _SanadTime As String

  Private _SanadCap As Nullable(Of Long)

  Private _BI_DisjunctionSanadType As Nullable(Of Integer)

  Private _DisjunctionCore As Decimal

  Private _LetterNo As String

  Private _LetterDate As String

  Private _UserComment As String

  ''' <summary>
  ''' Each EntityRef holds the loaded or assigned parent object for one foreign-key field above; the
  ''' constructor creates them empty.
  ''' </summary>
  Private _BI_DisjunctionSanadType1 As EntityRef(Of BI_DisjunctionSanadType)

  Private _DisjunctionMemberCoreCapcity1 As EntityRef(Of DisjunctionMemberCoreCapcity)

  Private _DisjunctionCore1 As EntityRef(Of DisjunctionCore)

  Private _MemberCore1 As EntityRef(Of MemberCore)

#Region "Extensibility Method Definitions"
#End Region

  ''' <summary>
  ''' Only the reference holders are created, so Decimal keys start at 0 and nullable keys at
  ''' Nothing until assigned.
  ''' </summary>
  Public Sub New()
		MyBase.New
		Me._BI_DisjunctionSanadType1 = New EntityRef(Of BI_DisjunctionSanadType)()
		Me._DisjunctionMemberCoreCapcity1 = New EntityRef(Of DisjunctionMemberCoreCapcity)()
		Me._DisjunctionCore1 = New EntityRef(Of DisjunctionCore)()
		Me._MemberCore1 = New EntityRef(Of MemberCore)()
  End Sub

  <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
  Public Property ID() As Decimal
	Get
	  Return Me._ID
	End Get
	Set(value As Decimal)
	  ' The inequality guard means assigning the current value raises no events and does not mark
	  ' the entity as changed.
	  If (Me._ID <> value) Then
	  	Me.SendPropertyChanging
		Me._ID = value
		Me.SendPropertyChanged("ID")
	  End If
	End Set
  End Property

  <Column(Storage:="_DisjunctionMemberCoreCapcity", DbType:="Decimal(36,0) NOT NULL")> _
  Public Property DisjunctionMemberCoreCapcity() As Decimal
	Get
	  Return Me._DisjunctionMemberCoreCapcity
	End Get
	Set(value As Decimal)
	  If (Me._DisjunctionMemberCoreCapcity <> value) Then
		' Once the parent object is loaded or assigned, the key may only change through
		' DisjunctionMemberCoreCapcity1; a direct write would leave key and object disagreeing, so
		' it throws instead.
		If (Me._DisjunctionMemberCoreCapcity1.HasLoadedOrAssignedValue) Then
		  Throw New ForeignKeyReferenceAlreadyHasValueException
		End If
		Me.SendPropertyChanging
		Me._DisjunctionMemberCoreCapcity = value
		Me.SendPropertyChanged("DisjunctionMemberCoreCapcity")
	  End If
	End Set
  End Property

  <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
  Public Property MemberCore() As Nullable(Of Decimal)
	Get
	  Return Me._MemberCore
	End Get
	Set(value As Nullable(Of Decimal))
	  ' Nullable Equals treats two Nothing values as equal and Nothing versus a value as
	  ' different, so clearing a set key still raises both events.
	  If (Me._MemberCore.Equals(value) = False) Then
		If (Me._MemberCore1.HasLoadedOrAssignedValue) Then
		  Throw New ForeignKeyReferenceAlreadyHasValueException
		End If
		Me.SendPropertyChanging
		Me._MemberCore = value
		Me.SendPropertyChanged("MemberCore")
	  End If
	End Set
  End Property

  <Column(Storage:="_SanadDate", DbType:="NVarChar(50)")> _
  Public Property SanadDate() As String
	Get
	  Return Me._SanadDate
	End Get
	Set(value As String)
	  ' The shared String.Equals accepts Nothing on either side; Nothing and an empty string
	  ' compare unequal, so switching between them counts as a change.
	  If (String.Equals(Me._SanadDate, value) = False) Then
	  	Me.SendPropertyChanging
		Me._SanadDate = value
		Me.SendPropertyChanged("SanadDate")
	  End If
	End Set
  End Property

  <Column(Storage:="_SanadTime", DbType:="NVarChar(50)")> _
  Public Property SanadTime() As String
	Get
	  Return Me._SanadTime
	End Get
	Set(value As String)
	  If (String.Equals(Me._SanadTime, value) = False) Then
	  	Me.SendPropertyChanging
		Me._SanadTime = value
		Me.SendPropertyChanged("SanadTime")
	  End If
	End Set
  End Property

  <Column(Storage:="_SanadCap", DbType:="BigInt")> _
  Public Property SanadCap() As Nullable(Of Long)
	Get
	  Return Me._SanadCap
	End Get
	Set(value As Nullable(Of Long))
	  If (Me._SanadCap.Equals(value) = False) Then
	  	Me.SendPropertyChanging
		Me._SanadCap = value
		Me.SendPropertyChanged("SanadCap")
	  End If
	End Set
  End Property

  <Column(Storage:="_BI_DisjunctionSanadType", DbType:="Int")> _
  Public Property BI_DisjunctionSanadType() As Nullable(Of Integer)
	Get
	  Return Me._BI_DisjunctionSanadType
	End Get
	Set(value As Nullable(Of Integer))
	  If (Me._BI_DisjunctionSanadType.Equals(value) = False) Then
		If (Me._BI_DisjunctionSanadType1.HasLoadedOrAssignedValue) Then
		  Throw New ForeignKeyReferenceAlreadyHasValueException
		End If
		Me.SendPropertyChanging
		Me._BI_DisjunctionSanadType = value
		Me.SendPropertyChanged("BI_DisjunctionSanadType")
	  End If
	End Set
  End Property

  <Column(Storage:="_DisjunctionCore", DbType:="Decimal(36,0) NOT NULL")> _
  Public Property DisjunctionCore() As Decimal
	Get
	  Return Me._DisjunctionCore
	End Get
	Set(value As Decimal)
	  If (Me._DisjunctionCore <> value) Then
		If (Me._DisjunctionCore1.HasLoadedOrAssignedValue) Then
		  Throw New ForeignKeyReferenceAlreadyHasValueException
		End If
		Me.SendPropertyChanging
		Me._DisjunctionCore = value
		Me.SendPropertyChanged("DisjunctionCore")
	  End If
	End Set
  End Property

  <Column(Storage:="_LetterNo", DbType:="NVarChar(250)")> _
  Public Property LetterNo() As String
	Get
	  Return Me._LetterNo
	End Get
	Set(value As String)
	  If (String.Equals(Me._LetterNo, value) = False) Then
		Me.SendPropertyChanging
		Me._LetterNo = value
		Me.SendPropertyChanged("LetterNo")
	  End If
	End Set
  End Property

  <Column(Storage:="_LetterDate", DbType:="NVarChar(250)")> _
  Public Property LetterDate() As String
	Get
	  Return Me._LetterDate
	End Get
	Set(value As String)
	  If (String.Equals(Me._LetterDate, value) = False) Then
		Me.SendPropertyChanging
		Me._LetterDate = value
		Me.SendPropertyChanged("LetterDate")
	  End If
	End Set
  End Property

  <Column(Storage:="_UserComment", DbType:="NVarChar(4000)")> _
  Public Property UserComment() As String
	Get
	  Return Me._UserComment
	End Get
	Set(value As String)
	  If (String.Equals(Me._UserComment, value) = False) Then
		Me.SendPropertyChanging
		Me._UserComment = value
		Me.SendPropertyChanged("UserComment")
	  End If
	End Set
  End Property

  <Association(Name:="BI_DisjunctionSanadType_DisjunctionMemberCoreSanad", Storage:="_BI_DisjunctionSanadType1", ThisKey:="BI_DisjunctionSanadType", OtherKey:="ID", IsForeignKey:=True)> _
  Public Property BI_DisjunctionSanadType1() As BI_DisjunctionSanadType
	Get
	  Return Me._BI_DisjunctionSanadType1.Entity
	End Get
	Set(value As BI_DisjunctionSanadType)
	  Dim previousValue As BI_DisjunctionSanadType = Me._BI_DisjunctionSanadType1.Entity
	  ' The body also runs when nothing has been loaded or assigned yet, so assigning Nothing to a
	  ' fresh entity still marks the reference as assigned and raises events.
	  If ((Object.Equals(previousValue, value) = False) OrElse (Me._BI_DisjunctionSanadType1.HasLoadedOrAssignedValue = False)) Then
		Me.SendPropertyChanging
		' Entity is cleared before Remove, so if the old parent calls back into this setter with
		' Nothing, the guard finds nothing to change and the call does not recurse.
		If ((previousValue Is Nothing) = False) Then
		  Me._BI_DisjunctionSanadType1.Entity = Nothing
		  previousValue.DisjunctionMemberCoreSanads.Remove(Me)
		End If
		Me._BI_DisjunctionSanadType1.Entity = value
		If ((value Is Nothing) = False) Then
		  value.DisjunctionMemberCoreSanads.Add(Me)
		  ' The key is copied from the new parent so the column written on submit matches the
		  ' object; a type whose ID is 3 sets the key to 3.
		  Me._BI_DisjunctionSanadType = value.ID
		Else
		  Me._BI_DisjunctionSanadType = CType(Nothing,Nullable(Of Integer))
		End If
		Me.SendPropertyChanged("BI_DisjunctionSanadType1")
	  End If
	End Set
  End Property

  <Association(Name:="DisjunctionMemberCoreCapcity_DisjunctionMemberCoreSanad", Storage:="_DisjunctionMemberCoreCapcity1", ThisKey:="DisjunctionMemberCoreCapcity", OtherKey:="ID", IsForeignKey:=True)> _
  Public Property DisjunctionMemberCoreCapcity1() As DisjunctionMemberCoreCapcity
	Get
	  Return Me._DisjunctionMemberCoreCapcity1.Entity
	End Get
	Set(value As DisjunctionMemberCoreCapcity)
	  Dim previousValue As DisjunctionMemberCoreCapcity = Me._DisjunctionMemberCoreCapcity1.Entity
	  If ((Object.Equals(previousValue, value) = False) OrElse (Me._DisjunctionMemberCoreCapcity1.HasLoadedOrAssignedValue = False)) Then
		Me.SendPropertyChanging
		If ((previousValue Is Nothing) = False) Then
		  Me._DisjunctionMemberCoreCapcity1.Entity = Nothing
		  previousValue.DisjunctionMemberCoreSanads.Remove(Me)
		End If
		Me._DisjunctionMemberCoreCapcity1.Entity = value
		If ((value Is Nothing) = False) Then
		  value.DisjunctionMemberCoreSanads.Add(Me)
		  Me._DisjunctionMemberCoreCapcity = value.ID
		Else
		  ' The column is NOT NULL, so clearing the association sets the key to 0 rather than
		  ' null.
		  Me._DisjunctionMemberCoreCapcity = CType(Nothing, Decimal)
		End If
		Me.SendPropertyChanged("DisjunctionMemberCoreCapcity1")
	  End If
	End Set
  End Property

  <Association(Name:="DisjunctionCore_DisjunctionMemberCoreSanad", Storage:="_DisjunctionCore1", ThisKey:="DisjunctionCore", OtherKey:="ID", IsForeignKey:=True)> _
  Public Property DisjunctionCore1() As DisjunctionCore
	Get
	  Return Me._DisjunctionCore1.Entity
	End Get
	Set(value As DisjunctionCore)
	  Dim previousValue As DisjunctionCore = Me._DisjunctionCore1.Entity
	  If ((Object.Equals(previousValue, value) = False) OrElse (Me._DisjunctionCore1.HasLoadedOrAssignedValue = False)) Then
		Me.SendPropertyChanging
		If ((previousValue Is Nothing) = False) Then
		  Me._DisjunctionCore1.Entity = Nothing
		  previousValue.DisjunctionMemberCoreSanads.Remove(Me)
		End If
		Me._DisjunctionCore1.Entity = value
		If ((value Is Nothing) = False) Then
		  value.DisjunctionMemberCoreSanads.Add(Me)
		  Me._DisjunctionCore = value.ID
		Else
		  ' As with the capacity link, clearing stores 0 in a NOT NULL key.
		  Me._DisjunctionCore = CType(Nothing,Decimal)
		End If
		Me.SendPropertyChanged("DisjunctionCore1")
	  End If
	End Set
  End Property

  <Association(Name:="MemberCore_DisjunctionMemberCoreSanad", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
  Public Property MemberCore1() As MemberCore
	Get
	  Return Me._MemberCore1.Entity
	End Get
	Set(value As MemberCore)
	  Dim previousValue As MemberCore = Me._MemberCore1.Entity
	  If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
		Me.SendPropertyChanging
		If ((previousValue Is Nothing) = False) Then
		  Me._MemberCore1.Entity = Nothing
		  previousValue.DisjunctionMemberCoreSanads.Remove(Me)
		End If
		Me._MemberCore1.Entity = value
		If ((value Is Nothing) = False) Then
		  value.DisjunctionMemberCoreSanads.Add(Me)
		  ' MemberCore is nullable, so unlike the two required links, clearing this association
		  ' below stores Nothing.
		  Me._MemberCore = value.ID
		Else
		  Me._MemberCore = CType(Nothing,Nullable(Of Decimal))
		End If
		Me.SendPropertyChanged("MemberCore1")
	  End If
	End Set
  End Property

  Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
  Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Called before every field write so a change tracker can record original values first.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If Me.PropertyChangingEvent IsNot Nothing Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Association setters pass their own name, for example MemberCore1, even though the key field
	''' changes as well.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If Me.PropertyChangedEvent IsNot Nothing Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
