' Maps one row of dbo.MemberCoreRefParam for LINQ to SQL, keeping each column in a private field
' and holding two foreign-key links, to a MemberCore and to a BI_RefStartDate entity. Every setter
' compares the old and new value, raises PropertyChanging before writing and PropertyChanged
' after, so a change tracker can capture the original state before it is lost. Each raw key column
' shares state with its EntityRef: the association setter writes the key field directly, while the
' key setter refuses to run once that EntityRef holds a loaded or assigned entity. The association
' setters also update the parent's MemberCoreRefParams collection, removing this row from the old
' parent and adding it to the new one.
Imports System
Imports System.Data
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports Persia

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreRefParam")>  _
Public Class MemberCoreRefParam
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging notification,
	''' so no allocation happens per change, but listeners are never told which property is about to
	''' change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Identity column: AutoSync.OnInsert copies the database-generated value back into this field
	''' after an insert, so any value set before inserting is replaced.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Holds the same key that MemberCore1 manages; MemberCore1's setter writes this field directly
	''' without raising a MemberCore notification.
	''' </summary>
	Private _MemberCore As Global.System.Nullable(Of Decimal)
	
	Private _BI_RefStartDate As Global.System.Nullable(Of Decimal)
	
	Private _DeclareDate As String
	
	Private _IssuingDate As String
	
	Private _NoneActive As Global.System.Nullable(Of Integer)
	
	Private _NoneActiveCo As Global.System.Nullable(Of Integer)
	
	Private _eValue As Global.System.Nullable(Of Double)
	
	''' <summary>
	''' EntityRef is a structure, so a default instance means no entity loaded or assigned, and
	''' HasLoadedOrAssignedValue is False until the association is read from the database or set.
	''' </summary>
	Private _BI_RefStartDate1 As EntityRef(Of BI_RefStartDate)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		' Resets both references to their default structure so the key setters start out allowed
		' to change the key columns.
		Me._BI_RefStartDate1 = CType(Nothing, EntityRef(Of BI_RefStartDate))
		Me._MemberCore1 = CType(Nothing, EntityRef(Of MemberCore))
	End Sub
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so writing Nothing over Nothing
			' raises no events and passes no guard.
			If (Me._MemberCore.Equals(value) = false) Then
				' Once the related entity is present, the key may only change through MemberCore1;
				' changing it here would leave key and entity out of step, so the setter throws
				' before touching any state.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_RefStartDate", DbType:="Decimal(18,0)")>  _
	Public Property BI_RefStartDate() As Global.System.Nullable(Of Decimal)
		Get
			Return Me._BI_RefStartDate
		End Get
		Set
			If (Me._BI_RefStartDate.Equals(value) = false) Then
				If Me._BI_RefStartDate1.HasLoadedOrAssignedValue Then
					Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_RefStartDate = value
				Me.SendPropertyChanged("BI_RefStartDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeclareDate", DbType:="NVarChar(250)")>  _
	Public Property DeclareDate() As String
		Get
			Return Me._DeclareDate
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side, so clearing or first
			' setting the column does not throw.
			If (String.Equals(Me._DeclareDate, value) = false) Then
				Me.SendPropertyChanging
				Me._DeclareDate = value
				Me.SendPropertyChanged("DeclareDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IssuingDate", DbType:="NVarChar(250)")>  _
	Public Property IssuingDate() As String
		Get
			Return Me._IssuingDate
		End Get
		Set
			If (String.Equals(Me._IssuingDate, value) = false) Then
				Me.SendPropertyChanging
				Me._IssuingDate = value
				Me.SendPropertyChanged("IssuingDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NoneActive", DbType:="Int")>  _
	Public Property NoneActive() As Global.System.Nullable(Of Integer)
		Get
			Return Me._NoneActive
		End Get
		Set
			If (Me._NoneActive.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._NoneActive = value
				Me.SendPropertyChanged("NoneActive")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NoneActiveCo", DbType:="Int")>  _
	Public Property NoneActiveCo() As Global.System.Nullable(Of Integer)
		Get
			Return Me._NoneActiveCo
		End Get
		Set
			If (Me._NoneActiveCo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._NoneActiveCo = value
				Me.SendPropertyChanged("NoneActiveCo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_eValue", DbType:="Float")>  _
	Public Property eValue() As Global.System.Nullable(Of Double)
		Get
			Return Me._eValue
		End Get
		Set
			If (Me._eValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._eValue = value
				Me.SendPropertyChanged("eValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_RefStartDate_MemberCoreRefParam", Storage:="_BI_RefStartDate1", ThisKey:="BI_RefStartDate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_RefStartDate1() As BI_RefStartDate
		Get
			Return Me._BI_RefStartDate1.Entity
		End Get
		Set
			Dim previousValue As BI_RefStartDate = Me._BI_RefStartDate1.Entity
			' Also runs when the value is unchanged but the reference was never loaded or
			' assigned, so even assigning Nothing the first time marks the reference as assigned
			' and locks the BI_RefStartDate key setter.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_RefStartDate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before this row is removed from the old parent's
					' collection, so during that removal this row already points to no parent.
					Me._BI_RefStartDate1.Entity = Nothing
					previousValue.MemberCoreRefParams.Remove(Me)
				End If
				Me._BI_RefStartDate1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreRefParams.Add(Me)
					' The key follows the new parent: assigning a BI_RefStartDate whose ID is 7
					' sets the BI_RefStartDate column to 7, reported only as a BI_RefStartDate1
					' change.
					Me._BI_RefStartDate = value.ID
				Else
					' Detaching the parent also clears the key, leaving the column Nothing.
					Me._BI_RefStartDate = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("BI_RefStartDate1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreRefParam", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.MemberCoreRefParams.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreRefParams.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging() 
		' PropertyChangingEvent is the delegate field behind the event; testing it skips raising
		' when no handler is attached.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String]) 
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' Unlike the changing notification, each changed notification carries the property
			' name in a newly created argument object.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
