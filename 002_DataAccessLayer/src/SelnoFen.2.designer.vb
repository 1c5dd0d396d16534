Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SelnoFenWizardUI")>  _
Public Class SelnoFenWizardUI
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _UIUrl As String
	
	Private _SelnoFenWizardSteps As EntitySet(Of SelnoFenWizardStep)
	
	Public Sub New()
		MyBase.New
		Me._SelnoFenWizardSteps = New EntitySet(Of SelnoFenWizardStep)(AddressOf Me.attach_SelnoFenWizardSteps, AddressOf Me.detach_SelnoFenWizardSteps)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UIUrl", DbType:="NVarChar(250)")>  _
	Public Property UIUrl() As String
		Get
			Return Me._UIUrl
		End Get
		Set
			If (String.Equals(Me._UIUrl, value) = false) Then
				Me.SendPropertyChanging
				Me._UIUrl = value
				Me.SendPropertyChanged("UIUrl")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SelnoFenWizardUI_SelnoFenWizardStep", Storage:="_SelnoFenWizardSteps", ThisKey:="ID", OtherKey:="SelnoFenWizardUI")>  _
	Public Property SelnoFenWizardSteps() As EntitySet(Of SelnoFenWizardStep)
		Get
			Return Me._SelnoFenWizardSteps
		End Get
		Set
			Me._SelnoFenWizardSteps.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_SelnoFenWizardSteps(ByVal entity As SelnoFenWizardStep)
		Me.SendPropertyChanging
		entity.SelnoFenWizardUI1 = Me
	End Sub
	
	Private Sub detach_SelnoFenWizardSteps(ByVal entity As SelnoFenWizardStep)
		Me.SendPropertyChanging
		entity.SelnoFenWizardUI1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.DictionaryESI")>  _
Public Class DictionaryESI
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _EngName As String
	
	Private _FrsName As String
	
	Public Sub New()
		MyBase.New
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngName", DbType:="NVarChar(50)")>  _
	Public Property EngName() As String
		Get
			Return Me._EngName
		End Get
		Set
			If (String.Equals(Me._EngName, value) = false) Then
				Me.SendPropertyChanging
				Me._EngName = value
				Me.SendPropertyChanged("EngName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FrsName", DbType:="NVarChar(50)")>  _
	Public Property FrsName() As String
		Get
			Return Me._FrsName
		End Get
		Set
			If (String.Equals(Me._FrsName, value) = false) Then
				Me.SendPropertyChanging
				Me._FrsName = value
				Me.SendPropertyChanged("FrsName")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ElectionSerialDetail")>  _
Public Class ElectionSerialDetail
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _SerialNumber As System.Nullable(Of Integer)
	
	Private _ElectionSerialRange As System.Nullable(Of Decimal)
	
	Private _UseDateAndTime As String
	
	Private _UserAgent As System.Nullable(Of Integer)
	
	Private _DefectComment As String
	
	Private _BI_ElectionDefect As System.Nullable(Of Integer)
	
	Private _BI_ElectionDefect1 As EntityRef(Of BI_ElectionDefect)
	
	Private _ElectionSerialRange1 As EntityRef(Of ElectionSerialRange)
	
	Private _UserAgent1 As EntityRef(Of UserAgent)
	
	Public Sub New()
		MyBase.New
		Me._BI_ElectionDefect1 = CType(Nothing,EntityRef(Of BI_ElectionDefect))
		Me._ElectionSerialRange1 = CType(Nothing,EntityRef(Of ElectionSerialRange))
		Me._UserAgent1 = CType(Nothing,EntityRef(Of UserAgent))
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SerialNumber", DbType:="Int")>  _
	Public Property SerialNumber() As System.Nullable(Of Integer)
		Get
			Return Me._SerialNumber
		End Get
		Set
			If (Me._SerialNumber.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SerialNumber = value
				Me.SendPropertyChanged("SerialNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ElectionSerialRange", DbType:="Decimal(36,0)")>  _
	Public Property ElectionSerialRange() As System.Nullable(Of Decimal)
		Get
			Return Me._ElectionSerialRange
		End Get
		Set
			If (Me._ElectionSerialRange.Equals(value) = false) Then
				If Me._ElectionSerialRange1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._ElectionSerialRange = value
				Me.SendPropertyChanged("ElectionSerialRange")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UseDateAndTime", DbType:="NVarChar(250)")>  _
	Public Property UseDateAndTime() As String
		Get
			Return Me._UseDateAndTime
		End Get
		Set
			If (String.Equals(Me._UseDateAndTime, value) = false) Then
				Me.SendPropertyChanging
				Me._UseDateAndTime = value
				Me.SendPropertyChanged("UseDateAndTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserAgent", DbType:="Int")>  _
	Public Property UserAgent() As System.Nullable(Of Integer)
		Get
			Return Me._UserAgent
		End Get
		Set
			If (Me._UserAgent.Equals(value) = false) Then
				If Me._UserAgent1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._UserAgent = value
				Me.SendPropertyChanged("UserAgent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefectComment", DbType:="NVarChar(3500)")>  _
	Public Property DefectComment() As String
		Get
			Return Me._DefectComment
		End Get
		Set
			If (String.Equals(Me._DefectComment, value) = false) Then
				Me.SendPropertyChanging
				Me._DefectComment = value
				Me.SendPropertyChanged("DefectComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ElectionDefect", DbType:="Int")>  _
	Public Property BI_ElectionDefect() As System.Nullable(Of Integer)
		Get
			Return Me._BI_ElectionDefect
		End Get
		Set
			If (Me._BI_ElectionDefect.Equals(value) = false) Then
				If Me._BI_ElectionDefect1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_ElectionDefect = value
				Me.SendPropertyChanged("BI_ElectionDefect")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ElectionDefect_ElectionSerialDetail", Storage:="_BI_ElectionDefect1", ThisKey:="BI_ElectionDefect", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ElectionDefect1() As BI_ElectionDefect
		Get
			Return Me._BI_ElectionDefect1.Entity
		End Get
		Set
			Dim previousValue As BI_ElectionDefect = Me._BI_ElectionDefect1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ElectionDefect1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_ElectionDefect1.Entity = Nothing
					previousValue.ElectionSerialDetails.Remove(Me)
				End If
				Me._BI_ElectionDefect1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ElectionSerialDetails.Add(Me)
					Me._BI_ElectionDefect = value.ID
				Else
					Me._BI_ElectionDefect = Nothing
				End If
				Me.SendPropertyChanged("BI_ElectionDefect1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ElectionSerialRange_ElectionSerialDetail", Storage:="_ElectionSerialRange1", ThisKey:="ElectionSerialRange", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ElectionSerialRange1() As ElectionSerialRange
		Get
			Return Me._ElectionSerialRange1.Entity
		End Get
		Set
			Dim previousValue As ElectionSerialRange = Me._ElectionSerialRange1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ElectionSerialRange1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._ElectionSerialRange1.Entity = Nothing
					previousValue.ElectionSerialDetails.Remove(Me)
				End If
				Me._ElectionSerialRange1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ElectionSerialDetails.Add(Me)
					Me._ElectionSerialRange = value.ID
				Else
					Me._ElectionSerialRange = Nothing
				End If
				Me.SendPropertyChanged("ElectionSerialRange1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="UserAgent_ElectionSerialDetail", Storage:="_UserAgent1", ThisKey:="UserAgent", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property UserAgent1() As UserAgent
		Get
			Return Me._UserAgent1.Entity
		End Get
		Set
			Dim previousValue As UserAgent = Me._UserAgent1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._UserAgent1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._UserAgent1.Entity = Nothing
					previousValue.ElectionSerialDetails.Remove(Me)
				End If
				Me._UserAgent1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ElectionSerialDetails.Add(Me)
					Me._UserAgent = value.ID
				Else
					Me._UserAgent = Nothing
				End If
				Me.SendPropertyChanged("UserAgent1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
