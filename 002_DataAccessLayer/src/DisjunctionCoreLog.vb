' Maps rows of the disjunction.DisjunctionCoreLog table to objects for LINQ to SQL, with plain
' column properties plus two foreign-key links, one to a DisjunctionProjectNID and one to a
' MemberCore. Each setter raises PropertyChanging before storing a new value and PropertyChanged
' after it, so a DataContext change tracker can record the edit. The key columns
' DisjunctionProjectNID and MemberCoreSupp are kept in step with their association properties.
' Setting an association writes its key, and setting a key directly throws once its association is
' loaded or assigned. Association setters also move this row between the old and new parent's
' DisjunctionCoreLogs collections.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="disjunction.DisjunctionCoreLog")>  _
Public Class DisjunctionCoreLog
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty property name is reused for every PropertyChanging
	''' event, so listeners learn that something is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _DisjunctionProjectNID As System.Nullable(Of Decimal)
	
	Private _TotalPriceValue As System.Nullable(Of Long)
	
	Private _MainMetraj As System.Nullable(Of Double)
	
	Private _FloorCount As System.Nullable(Of Short)
	
	Private _MemberCoreSupp As System.Nullable(Of Decimal)
	
	Private _ConfirmMemberDateTime As String
	
	Private _UserMemberSuppConfirm As String
	
	''' <summary>
	''' Holds the parent entity. Its HasLoadedOrAssignedValue flag decides whether the raw
	''' DisjunctionProjectNID key may still be set directly.
	''' </summary>
	Private _DisjunctionProjectNID1 As System.Data.Linq.EntityRef(Of DisjunctionProjectNID)
	
	Private _MemberCore As System.Data.Linq.EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		' Both references start empty, so neither parent counts as loaded or assigned until the
		' context loads one or a caller assigns one.
		Me._DisjunctionProjectNID1 = CType(Nothing,System.Data.Linq.EntityRef(Of DisjunctionProjectNID))
		Me._MemberCore = CType(Nothing,System.Data.Linq.EntityRef(Of MemberCore))
	End Sub
	
	''' <summary>
	''' The database fills ID from an identity column, and the value is read back after insert
	''' because of AutoSync.OnInsert. Callers normally leave it unset.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' An equal value raises no events, so reassigning the same ID does not mark the row as
			' changed.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DisjunctionProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property DisjunctionProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._DisjunctionProjectNID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so setting Nothing over Nothing
			' is a no-op.
			If (Me._DisjunctionProjectNID.Equals(value) = false) Then
				' Once a parent entity is loaded or assigned, the key must change through
				' DisjunctionProjectNID1 instead, which keeps key and entity from disagreeing.
				If Me._DisjunctionProjectNID1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._DisjunctionProjectNID = value
				Me.SendPropertyChanged("DisjunctionProjectNID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalPriceValue", DbType:="BigInt")>  _
	Public Property TotalPriceValue() As System.Nullable(Of Long)
		Get
			Return Me._TotalPriceValue
		End Get
		Set
			If (Me._TotalPriceValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TotalPriceValue = value
				Me.SendPropertyChanged("TotalPriceValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainMetraj", DbType:="Float")>  _
	Public Property MainMetraj() As System.Nullable(Of Double)
		Get
			Return Me._MainMetraj
		End Get
		Set
			If (Me._MainMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MainMetraj = value
				Me.SendPropertyChanged("MainMetraj")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FloorCount", DbType:="SmallInt")>  _
	Public Property FloorCount() As System.Nullable(Of Short)
		Get
			Return Me._FloorCount
		End Get
		Set
			If (Me._FloorCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FloorCount = value
				Me.SendPropertyChanged("FloorCount")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This is the foreign key matched against MemberCore.ID by the MemberCore association below.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSupp", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreSupp() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreSupp
		End Get
		Set
			If (Me._MemberCoreSupp.Equals(value) = false) Then
				' This is the same guard as for DisjunctionProjectNID. Once MemberCore is loaded
				' or assigned, this key can only change through it.
				If Me._MemberCore.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreSupp = value
				Me.SendPropertyChanged("MemberCoreSupp")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The value is stored as free text of up to 250 characters, and nothing here parses it as a
	''' date.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmMemberDateTime", DbType:="NVarChar(250)")>  _
	Public Property ConfirmMemberDateTime() As String
		Get
			Return Me._ConfirmMemberDateTime
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side without throwing, and
			' Nothing equals Nothing.
			If (String.Equals(Me._ConfirmMemberDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._ConfirmMemberDateTime = value
				Me.SendPropertyChanged("ConfirmMemberDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserMemberSuppConfirm", DbType:="NVarChar(250)")>  _
	Public Property UserMemberSuppConfirm() As String
		Get
			Return Me._UserMemberSuppConfirm
		End Get
		Set
			If (String.Equals(Me._UserMemberSuppConfirm, value) = false) Then
				Me.SendPropertyChanging
				Me._UserMemberSuppConfirm = value
				Me.SendPropertyChanged("UserMemberSuppConfirm")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="DisjunctionProjectNID_DisjunctionCoreLog", Storage:="_DisjunctionProjectNID1", ThisKey:="DisjunctionProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property DisjunctionProjectNID1() As DisjunctionProjectNID
		Get
			Return Me._DisjunctionProjectNID1.Entity
		End Get
		Set
			Dim previousValue As DisjunctionProjectNID = Me._DisjunctionProjectNID1.Entity
			' The body also runs when the reference was never loaded or assigned, even if the
			' values match. For example, setting Nothing on a new row still runs it, sets the key
			' to Nothing and marks the reference as assigned, so later direct key sets throw.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._DisjunctionProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before removal from the parent's collection, so any
					' nested call into this setter with Nothing finds equal values and does
					' nothing.
					Me._DisjunctionProjectNID1.Entity = Nothing
					previousValue.DisjunctionCoreLogs.Remove(Me)
				End If
				Me._DisjunctionProjectNID1.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionCoreLogs.Add(Me)
					' The parent's ID is written to the backing field directly, which skips the
					' key property's guard and events. This is how the key column follows the
					' association.
					Me._DisjunctionProjectNID = CType(value.ID,Global.System.Nullable(Of Decimal))
				Else
					Me._DisjunctionProjectNID = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				' Only the association's name is announced. The key field change made above raises
				' no PropertyChanged of its own.
				Me.SendPropertyChanged("DisjunctionProjectNID1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This follows the same pattern as DisjunctionProjectNID1, keyed by MemberCoreSupp against
	''' MemberCore.ID and tracked in MemberCore.DisjunctionCoreLogs.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_DisjunctionCoreLog", Storage:="_MemberCore", ThisKey:="MemberCoreSupp", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore() As MemberCore
		Get
			Return Me._MemberCore.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCore.Entity = Nothing
					previousValue.DisjunctionCoreLogs.Remove(Me)
				End If
				Me._MemberCore.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionCoreLogs.Add(Me)
					' The backing field is set directly so the guard in MemberCoreSupp does not
					' throw during this assignment.
					Me._MemberCoreSupp = CType(value.ID,Global.System.Nullable(Of Decimal))
				Else
					Me._MemberCoreSupp = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The method is overridable so a subclass can change notification. It raises nothing when no
	''' handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Checking for subscribers first avoids allocating a PropertyChangedEventArgs when nobody is
	''' listening.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	End Class
