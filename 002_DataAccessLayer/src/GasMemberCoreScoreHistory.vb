' Maps each row of the dbo.GasMemberCoreScoreHistory table to an object for LINQ to SQL. Each row
' holds the ID identity key, a MemberCore number, a set of nullable Float values, a non-null
' GasCourse key and a ScoreDate. Every property setter compares the new value with the stored one,
' and only when they differ does it raise PropertyChanging, write the field, then raise
' PropertyChanged with the property name. The GasCourse key and the GasCourse1 reference hold the
' same link in two forms. The reference setter keeps the key and the parent's
' GasMemberCoreScoreHistories collection in step, while the key setter refuses changes once the
' reference is in use.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasMemberCoreScoreHistory")>  _
Partial Public Class GasMemberCoreScoreHistory
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance and every changing notification. It carries an empty property name
	''' because SendPropertyChanging takes no name, so listeners learn that something will change
	''' but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _ParamA As System.Nullable(Of Double)
	
	Private _ParamB As System.Nullable(Of Double)
	
	Private _ParamC As System.Nullable(Of Double)
	
	Private _ParamD As System.Nullable(Of Double)
	
	Private _ParamE As System.Nullable(Of Double)
	
	Private _ParamF As System.Nullable(Of Double)
	
	Private _ParamG As System.Nullable(Of Double)
	
	Private _SumParamMinus As System.Nullable(Of Double)
	
	Private _Score As System.Nullable(Of Double)
	
	Private _GasCourse As Integer
	
	Private _ScoreDate As System.Nullable(Of Date)
	
	Private _ParamM As System.Nullable(Of Double)
	
	Private _SumQuarterPsi As System.Nullable(Of Double)
	
	Private _SumTwoPsi As System.Nullable(Of Double)
	
	Private _SumParamJ As System.Nullable(Of Double)
	
	Private _SumParamK As System.Nullable(Of Double)
	
	''' <summary>
	''' Holds the loaded or assigned parent GasCourse for the GasCourse1 property. Whether it has
	''' been loaded or assigned decides if the GasCourse key can still be set directly.
	''' </summary>
	Private _GasCourse1 As EntityRef(Of GasCourse)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	''' <summary>
	''' Creates the empty EntityRef before OnCreated runs, so a partial OnCreated implementation can
	''' already read or assign GasCourse1 without meeting an uninitialized reference.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._GasCourse1 = New EntityRef(Of GasCourse)
		OnCreated
	End Sub
	
	''' <summary>
	''' The database fills this identity value on insert, and AutoSync.OnInsert copies it back into
	''' _ID afterwards, so a new object holds 0 until it is submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Plain Decimal comparison; setting the same value again, such as 5 onto 5, raises no
			' events.
			If ((Me._ID = value)  _
						= false) Then
				' Changing is raised before the write so a listener can still read the old value,
				' and Changed is raised after it so the listener sees the new one.
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against a number as
			' different, so clearing an already empty value fires no events.
			If (Me._MemberCore.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Float columns map to nullable Double, so a database NULL reads back as Nothing rather than
	''' 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamA", DbType:="Float")>  _
	Public Property ParamA As System.Nullable(Of Double)
		Get
			Return Me._ParamA
		End Get
		Set
			If (Me._ParamA.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamA = value
				Me.SendPropertyChanged("ParamA")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamB", DbType:="Float")>  _
	Public Property ParamB As System.Nullable(Of Double)
		Get
			Return Me._ParamB
		End Get
		Set
			If (Me._ParamB.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamB = value
				Me.SendPropertyChanged("ParamB")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamC", DbType:="Float")>  _
	Public Property ParamC As System.Nullable(Of Double)
		Get
			Return Me._ParamC
		End Get
		Set
			If (Me._ParamC.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamC = value
				Me.SendPropertyChanged("ParamC")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamD", DbType:="Float")>  _
	Public Property ParamD As System.Nullable(Of Double)
		Get
			Return Me._ParamD
		End Get
		Set
			If (Me._ParamD.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamD = value
				Me.SendPropertyChanged("ParamD")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamE", DbType:="Float")>  _
	Public Property ParamE As System.Nullable(Of Double)
		Get
			Return Me._ParamE
		End Get
		Set
			If (Me._ParamE.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamE = value
				Me.SendPropertyChanged("ParamE")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamF", DbType:="Float")>  _
	Public Property ParamF As System.Nullable(Of Double)
		Get
			Return Me._ParamF
		End Get
		Set
			If (Me._ParamF.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamF = value
				Me.SendPropertyChanged("ParamF")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamG", DbType:="Float")>  _
	Public Property ParamG As System.Nullable(Of Double)
		Get
			Return Me._ParamG
		End Get
		Set
			If (Me._ParamG.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamG = value
				Me.SendPropertyChanged("ParamG")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SumParamMinus", DbType:="Float")>  _
	Public Property SumParamMinus As System.Nullable(Of Double)
		Get
			Return Me._SumParamMinus
		End Get
		Set
			If (Me._SumParamMinus.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SumParamMinus = value
				Me.SendPropertyChanged("SumParamMinus")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Score", DbType:="Float")>  _
	Public Property Score As System.Nullable(Of Double)
		Get
			Return Me._Score
		End Get
		Set
			If (Me._Score.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Score = value
				Me.SendPropertyChanged("Score")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The Int column is NOT NULL, so this is a plain Integer that is 0 in a new object.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasCourse", DbType:="Int NOT NULL")>  _
	Public Property GasCourse As Integer
		Get
			Return Me._GasCourse
		End Get
		Set
			If ((Me._GasCourse = value)  _
						= false) Then
				' Once GasCourse1 has been loaded or assigned, the key may only change through
				' that reference. Writing the key directly would leave the key and the referenced
				' GasCourse disagreeing, so it throws instead.
				If Me._GasCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._GasCourse = value
				Me.SendPropertyChanged("GasCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ScoreDate", DbType:="DateTime")>  _
	Public Property ScoreDate As System.Nullable(Of Date)
		Get
			Return Me._ScoreDate
		End Get
		Set
			If (Me._ScoreDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ScoreDate = value
				Me.SendPropertyChanged("ScoreDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamM", DbType:="Float")>  _
	Public Property ParamM As System.Nullable(Of Double)
		Get
			Return Me._ParamM
		End Get
		Set
			If (Me._ParamM.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamM = value
				Me.SendPropertyChanged("ParamM")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SumQuarterPsi", DbType:="Float")>  _
	Public Property SumQuarterPsi As System.Nullable(Of Double)
		Get
			Return Me._SumQuarterPsi
		End Get
		Set
			If (Me._SumQuarterPsi.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SumQuarterPsi = value
				Me.SendPropertyChanged("SumQuarterPsi")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SumTwoPsi", DbType:="Float")>  _
	Public Property SumTwoPsi As System.Nullable(Of Double)
		Get
			Return Me._SumTwoPsi
		End Get
		Set
			If (Me._SumTwoPsi.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SumTwoPsi = value
				Me.SendPropertyChanged("SumTwoPsi")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SumParamJ", DbType:="Float")>  _
	Public Property SumParamJ As System.Nullable(Of Double)
		Get
			Return Me._SumParamJ
		End Get
		Set
			If (Me._SumParamJ.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SumParamJ = value
				Me.SendPropertyChanged("SumParamJ")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SumParamK", DbType:="Float")>  _
	Public Property SumParamK As System.Nullable(Of Double)
		Get
			Return Me._SumParamK
		End Get
		Set
			If (Me._SumParamK.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SumParamK = value
				Me.SendPropertyChanged("SumParamK")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key side of the link: the GasCourse column of this row matches the ID of a GasCourse
	''' row.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasCourse_GasMemberCoreScoreHistory", Storage:="_GasCourse1", ThisKey:="GasCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasCourse1 As GasCourse
		Get
			Return Me._GasCourse1.Entity
		End Get
		Set
			Dim previousValue As GasCourse = Me._GasCourse1.Entity
			' Runs when the parent differs or when the reference has never been loaded or
			' assigned. Even a first assignment of Nothing is therefore recorded, and from then on
			' it blocks direct writes to GasCourse.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._GasCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before leaving the old parent's collection, so it
					' no longer points at that parent while the collection is being changed.
					Me._GasCourse1.Entity = Nothing
					previousValue.GasMemberCoreScoreHistories.Remove(Me)
				End If
				Me._GasCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					' Adds this row to the new parent's collection. The parent's ID is then copied
					' into the key field directly, skipping the GasCourse setter, whose guard
					' would throw now that the reference is assigned.
					value.GasMemberCoreScoreHistories.Add(Me)
					Me._GasCourse = value.ID
				Else
					' CType(Nothing, Integer) is 0, so detaching from a parent leaves GasCourse at
					' 0, since the column cannot hold NULL.
					Me._GasCourse = CType(Nothing,Integer)
				End If
				Me.SendPropertyChanged("GasCourse1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Raises the event only when at least one handler is attached.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			' Unlike the changing event, a new argument object is built on each call to carry the
			' property name.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
