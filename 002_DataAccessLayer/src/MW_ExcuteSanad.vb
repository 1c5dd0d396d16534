' Maps rows of the dbo.MW_ExcuteSanad table to LINQ to SQL objects holding a SmallInt key, a
' description of up to 250 characters and two child collections: MemberCoreActivityFreeRule rows
' and MemberCoreSpecializationSanadTotal rows, both joined on their MW_ExcuteSanad column. The
' scalar properties follow a fixed order: compare, raise PropertyChanging, store, then raise
' PropertyChanged with the property's name. The constructor gives each collection attach and
' detach callbacks, so adding a child sets its MW_ExcuteSanad1 to this instance and removing it
' sets that reference to Nothing.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MW_ExcuteSanad")> _
Public Class MW_ExcuteSanad
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


	''' <summary>
	''' Shared by every instance, since PropertyChanging is only ever raised with an empty name in
	''' this class.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _ID As Short

	Private _Description As String

	Private _MemberCoreActivityFreeRules As EntitySet(Of MemberCoreActivityFreeRule)

	Private _MemberCoreSpecializationSanadTotals As EntitySet(Of MemberCoreSpecializationSanadTotal)

	''' <summary>
	''' SmallInt primary key referenced by both child collections. Setting it to its current value,
	''' say 3 over 3, skips both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)> _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set(ByVal value As Short)
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging()
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property

	''' <summary>
	''' Uses the shared, null-accepting String.Equals, so a description of Nothing can be compared
	''' without an exception. Nothing versus "" still counts as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging()
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property

	''' <summary>
	''' Assign replaces the children inside the existing EntitySet. Because the field object stays
	''' the same, the rule collection keeps its attach and detach callbacks.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExcuteSanad_MemberCoreActivityFreeRule", Storage:="_MemberCoreActivityFreeRules", ThisKey:="ID", OtherKey:="MW_ExcuteSanad")> _
	Public Property MemberCoreActivityFreeRules() As EntitySet(Of MemberCoreActivityFreeRule)
		Get
			Return Me._MemberCoreActivityFreeRules
		End Get
		Set(ByVal value As EntitySet(Of MemberCoreActivityFreeRule))
            Me._MemberCoreActivityFreeRules.Assign(value)
		End Set
	End Property

	''' <summary>
	''' Works like the rule collection above, for the specialization totals joined on the same key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExcuteSanad_MemberCoreSpecializationSanadTotal", Storage:="_MemberCoreSpecializationSanadTotals", ThisKey:="ID", OtherKey:="MW_ExcuteSanad")> _
	Public Property MemberCoreSpecializationSanadTotals() As EntitySet(Of MemberCoreSpecializationSanadTotal)
		Get
			Return Me._MemberCoreSpecializationSanadTotals
		End Get
		Set(ByVal value As EntitySet(Of MemberCoreSpecializationSanadTotal))
            Me._MemberCoreSpecializationSanadTotals.Assign(value)
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Both EntitySet fields are built here before any setter can call Assign on them. A field left
	''' as Nothing would make its setter throw.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MemberCoreActivityFreeRules = New EntitySet(Of MemberCoreActivityFreeRule)(AddressOf Me.attach_MemberCoreActivityFreeRules, AddressOf Me.detach_MemberCoreActivityFreeRules)
		Me._MemberCoreSpecializationSanadTotals = New EntitySet(Of MemberCoreSpecializationSanadTotal)(AddressOf Me.attach_MemberCoreSpecializationSanadTotals, AddressOf Me.detach_MemberCoreSpecializationSanadTotals)
	End Sub

	''' <summary>
	''' Raised before any scalar or child-link change, and skipped when nothing subscribes to the
	''' event.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Raised only after the new value is already stored, so a handler reading the property sees
	''' the new value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	''' <summary>
	''' Called when a rule is added to the collection. The change is announced first, then the
	''' rule's reference is pointed at this instance.
	''' </summary>
	Private Sub attach_MemberCoreActivityFreeRules(ByVal entity As MemberCoreActivityFreeRule)
        Me.SendPropertyChanging()
        entity.MW_ExcuteSanad1 = Me
	End Sub

	''' <summary>
	''' Called when a rule is removed, clearing its reference so it no longer names this instance.
	''' </summary>
	Private Sub detach_MemberCoreActivityFreeRules(ByVal entity As MemberCoreActivityFreeRule)
        Me.SendPropertyChanging()
        entity.MW_ExcuteSanad1 = Nothing
	End Sub

	''' <summary>
	''' Add-side callback for the specialization totals, linking the total back to this instance.
	''' </summary>
	Private Sub attach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
        Me.SendPropertyChanging()
        entity.MW_ExcuteSanad1 = Me
	End Sub

	''' <summary>
	''' Remove-side callback for the totals, clearing the reference that the add-side callback set.
	''' </summary>
	Private Sub detach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
        Me.SendPropertyChanging()
        entity.MW_ExcuteSanad1 = Nothing
	End Sub
End Class
