' Maps one row of dbo.SelnoFenFormulaDetail for LINQ to SQL: an identity ID, two name columns, an
' expression column and a nullable key pointing at a SelnoFenReport. Every column setter compares
' the old and new values and, only on a change, raises PropertyChanging before writing the field
' and PropertyChanged after it. The report link is held twice, as the raw key and as an EntityRef.
' The reference setter keeps both of these and the report's SelnoFenFormulaDetails set in
' agreement.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' One formula row of a report. Its key SelnoFenReport and its reference SelnoFenReport1 are kept
''' in step: set the reference, and the key follows.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SelnoFenFormulaDetail")>  _
Public Class SelnoFenFormulaDetail
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging raise, so none
	''' is built per change, but listeners cannot tell which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _FormulaEngName As String
	
	Private _FormulaFrsName As String
	
	Private _SelnoFenReport As System.Nullable(Of Integer)
	
	Private _FormulaExp As String
	
	Private _SelnoFenReport1 As EntityRef(Of SelnoFenReport)
	
	Public Sub New()
		MyBase.New
		Me._SelnoFenReport1 = New EntityRef(Of SelnoFenReport)()
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FormulaEngName", DbType:="NVarChar(250)")>  _
	Public Property FormulaEngName() As String
		Get
			Return Me._FormulaEngName
		End Get
		Set
			' String.Equals accepts Nothing on either side and compares ordinally, so a change of
			' letter case alone raises both events.
			If (String.Equals(Me._FormulaEngName, value) = false) Then
				Me.SendPropertyChanging
				Me._FormulaEngName = value
				Me.SendPropertyChanged("FormulaEngName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FormulaFrsName", DbType:="NVarChar(250)")>  _
	Public Property FormulaFrsName() As String
		Get
			Return Me._FormulaFrsName
		End Get
		Set
			If (String.Equals(Me._FormulaFrsName, value) = false) Then
				Me.SendPropertyChanging
				Me._FormulaFrsName = value
				Me.SendPropertyChanged("FormulaFrsName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SelnoFenReport", DbType:="Int")>  _
	Public Property SelnoFenReport() As System.Nullable(Of Integer)
		Get
			Return Me._SelnoFenReport
		End Get
		Set
			' Nothing against Nothing counts as equal, so setting an unset key to Nothing is
			' skipped before the foreign key check.
			If (Me._SelnoFenReport.Equals(value) = false) Then
				' Once the report reference is loaded or assigned, the raw key may no longer be
				' set directly, or key and reference would disagree; change SelnoFenReport1
				' instead.
				If Me._SelnoFenReport1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._SelnoFenReport = value
				Me.SendPropertyChanged("SelnoFenReport")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FormulaExp", DbType:="NVarChar(500)")>  _
	Public Property FormulaExp() As String
		Get
			Return Me._FormulaExp
		End Get
		Set
			If (String.Equals(Me._FormulaExp, value) = false) Then
				Me.SendPropertyChanging
				Me._FormulaExp = value
				Me.SendPropertyChanged("FormulaExp")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SelnoFenReport_SelnoFenFormulaDetail", Storage:="_SelnoFenReport1", ThisKey:="SelnoFenReport", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property SelnoFenReport1() As SelnoFenReport
		Get
			Return Me._SelnoFenReport1.Entity
		End Get
		Set
			Dim previousValue As SelnoFenReport = Me._SelnoFenReport1.Entity
			' Even an equal value passes while the reference was never loaded or assigned, so a
			' first assignment of Nothing still marks it as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._SelnoFenReport1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Cleared before Remove because Remove calls the report's detach handler,
					' which sets this property to Nothing; that nested call then sees no change
					' and does nothing.
					Me._SelnoFenReport1.Entity = Nothing
					previousValue.SelnoFenFormulaDetails.Remove(Me)
				End If
				Me._SelnoFenReport1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' Example: moving from report 5 to report 9 removes the row from 5's set and
					' adds it to 9's set. The attach handler of 9's set reassigns report 9, which
					' is ignored as unchanged, and then the key becomes 9.
					value.SelnoFenFormulaDetails.Add(Me)
					Me._SelnoFenReport = value.ID
				Else
					Me._SelnoFenReport = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("SelnoFenReport1")
			End If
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
End Class
