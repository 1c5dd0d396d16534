' Maps each row of the dbo.GasParamJKDaily table to an object for LINQ to SQL. Each row holds
' nullable ParamJ and ParamK values, optional GasCourse and MemberCore keys, and creator and
' modifier fields. Setters follow the same sequence of compare, notify changing, write, notify
' changed, so a listener on PropertyChanging sees the values before each write. Two foreign-key
' pairs, GasCourse with GasCourse1 and MemberCore with MemberCore1, are kept in step by the
' reference setters, which also update the parents' GasParamJKDailies collections, while each key
' setter throws once its reference is in use.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasParamJKDaily")>  _
Partial Public Class GasParamJKDaily
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared argument object with an empty property name serves every changing notification of
	''' every instance.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _ParamJ As System.Nullable(Of Double)
	
	Private _ParamK As System.Nullable(Of Double)
	
	Private _GasCourse As System.Nullable(Of Integer)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	''' <summary>
	''' Both EntityRef fields start empty in the constructor. Each one's loaded-or-assigned state
	''' alone controls whether its own key may be written directly.
	''' </summary>
	Private _GasCourse1 As EntityRef(Of GasCourse)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		Me._GasCourse1 = New EntityRef(Of GasCourse)
		Me._MemberCore1 = New EntityRef(Of MemberCore)
		OnCreated
	End Sub
	
	''' <summary>
	''' Unlike the key in GasMemberCoreScoreHistory, this identity is Decimal(36,0). The database
	''' assigns it on insert and AutoSync copies it back.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID As Decimal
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamJ", DbType:="Float")>  _
	Public Property ParamJ As System.Nullable(Of Double)
		Get
			Return Me._ParamJ
		End Get
		Set
			If (Me._ParamJ.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamJ = value
				Me.SendPropertyChanged("ParamJ")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamK", DbType:="Float")>  _
	Public Property ParamK As System.Nullable(Of Double)
		Get
			Return Me._ParamK
		End Get
		Set
			If (Me._ParamK.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamK = value
				Me.SendPropertyChanged("ParamK")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable here, so a row may have no GasCourse at all.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasCourse", DbType:="Int")>  _
	Public Property GasCourse As System.Nullable(Of Integer)
		Get
			Return Me._GasCourse
		End Get
		Set
			If (Me._GasCourse.Equals(value) = false) Then
				' Throws once GasCourse1 has been loaded or assigned, even if the reference is
				' Nothing. After that, the key must be changed through GasCourse1.
				If Me._GasCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._GasCourse = value
				Me.SendPropertyChanged("GasCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				' Same rule for MemberCore, checked against MemberCore1 only, so the two keys are
				' guarded independently.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier As System.Nullable(Of Integer)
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
	''' NChar(10) is fixed length, so the server pads shorter text with spaces to 10 characters.
	''' String.Equals compares ordinally, so a padded value read back and the same unpadded text
	''' count as different and raise events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate As String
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator As System.Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate As String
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasCourse_GasParamJKDaily", Storage:="_GasCourse1", ThisKey:="GasCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasCourse1 As GasCourse
		Get
			Return Me._GasCourse1.Entity
		End Get
		Set
			Dim previousValue As GasCourse = Me._GasCourse1.Entity
			' Also runs when the reference was never loaded or assigned, so a first assignment of
			' Nothing still marks it as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._GasCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._GasCourse1.Entity = Nothing
					previousValue.GasParamJKDailies.Remove(Me)
				End If
				Me._GasCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					' The key field is written directly, bypassing the GasCourse setter's guard,
					' which would now throw.
					value.GasParamJKDailies.Add(Me)
					Me._GasCourse = value.ID
				Else
					' Detaching stores Nothing, so GasCourse becomes NULL here rather than 0 as in
					' the non-nullable key of GasMemberCoreScoreHistory.
					Me._GasCourse = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("GasCourse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_GasParamJKDaily", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1 As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' Cleared before leaving the old MemberCore's collection, so the reference no
					' longer points at it during that change.
					Me._MemberCore1.Entity = Nothing
					previousValue.GasParamJKDailies.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If (Not (value) Is Nothing) Then
					value.GasParamJKDailies.Add(Me)
					' Copies the parent's ID into the key field directly, skipping the MemberCore
					' setter and its guard.
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			' Each call builds a new argument object carrying the name, so listeners can tell
			' which property changed.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
