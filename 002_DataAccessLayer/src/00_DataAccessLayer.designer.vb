Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_CondemnationValidation")>  _
Public Class MW_CondemnationValidation
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCoreCondemnations As EntitySet(Of MemberCoreCondemnation)
	
	Private _MemberCoreSessionCourts As EntitySet(Of MemberCoreSessionCourt)
	
	Private _MemberCoreSessionCourtHistories As EntitySet(Of MemberCoreSessionCourtHistory)
	
    Public Sub New()
		MyBase.New
        Me._MemberCoreCondemnations = New EntitySet(Of MemberCoreCondemnation)(AddressOf Me.attach_MemberCoreCondemnations, AddressOf Me.detach_MemberCoreCondemnations)
		Me._MemberCoreSessionCourts = New EntitySet(Of MemberCoreSessionCourt)(AddressOf Me.attach_MemberCoreSessionCourts, AddressOf Me.detach_MemberCoreSessionCourts)
		Me._MemberCoreSessionCourtHistories = New EntitySet(Of MemberCoreSessionCourtHistory)(AddressOf Me.attach_MemberCoreSessionCourtHistories, AddressOf Me.detach_MemberCoreSessionCourtHistories)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_CondemnationValidation_MemberCoreCondemnation", Storage:="_MemberCoreCondemnations", ThisKey:="ID", OtherKey:="MW_CondemnationValidation")>  _
	Public Property MemberCoreCondemnations() As EntitySet(Of MemberCoreCondemnation)
		Get
			Return Me._MemberCoreCondemnations
		End Get
		Set
			Me._MemberCoreCondemnations.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_CondemnationValidation_MemberCoreSessionCourt", Storage:="_MemberCoreSessionCourts", ThisKey:="ID", OtherKey:="MW_CondemnationValidation")>  _
	Public Property MemberCoreSessionCourts() As EntitySet(Of MemberCoreSessionCourt)
		Get
			Return Me._MemberCoreSessionCourts
		End Get
		Set
			Me._MemberCoreSessionCourts.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_CondemnationValidation_MemberCoreSessionCourtHistory", Storage:="_MemberCoreSessionCourtHistories", ThisKey:="ID", OtherKey:="MW_CondemnationValidation")>  _
	Public Property MemberCoreSessionCourtHistories() As EntitySet(Of MemberCoreSessionCourtHistory)
		Get
			Return Me._MemberCoreSessionCourtHistories
		End Get
		Set
			Me._MemberCoreSessionCourtHistories.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
		Me.SendPropertyChanging
		entity.MW_CondemnationValidation1 = Me
	End Sub
	
	Private Sub detach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
		Me.SendPropertyChanging
		entity.MW_CondemnationValidation1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
		Me.SendPropertyChanging
		entity.MW_CondemnationValidation1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
		Me.SendPropertyChanging
		entity.MW_CondemnationValidation1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSessionCourtHistories(ByVal entity As MemberCoreSessionCourtHistory)
		Me.SendPropertyChanging
		entity.MW_CondemnationValidation1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSessionCourtHistories(ByVal entity As MemberCoreSessionCourtHistory)
		Me.SendPropertyChanging
		entity.MW_CondemnationValidation1 = Nothing
	End Sub
	
	
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_Conflictinginterest")>  _
Public Class MW_Conflictinginterest
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCores As EntitySet(Of MemberCore)
	
    Public Sub New()
		MyBase.New
        Me._MemberCores = New EntitySet(Of MemberCore)(AddressOf Me.attach_MemberCores, AddressOf Me.detach_MemberCores)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Conflictinginterest_MemberCore", Storage:="_MemberCores", ThisKey:="ID", OtherKey:="MW_Conflictinginterest")>  _
	Public Property MemberCores() As EntitySet(Of MemberCore)
		Get
			Return Me._MemberCores
		End Get
		Set
			Me._MemberCores.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCores(ByVal entity As MemberCore)
		Me.SendPropertyChanging
		entity.MW_Conflictinginterest1 = Me
	End Sub
	
	Private Sub detach_MemberCores(ByVal entity As MemberCore)
		Me.SendPropertyChanging
		entity.MW_Conflictinginterest1 = Nothing
	End Sub
	
	
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_SelnoFenJQueryEffect")>  _
Public Class MW_SelnoFenJQueryEffect
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _SelnoFenWizardSteps As EntitySet(Of SelnoFenWizardStep)
	
    Public Sub New()
		MyBase.New
        Me._SelnoFenWizardSteps = New EntitySet(Of SelnoFenWizardStep)(AddressOf Me.attach_SelnoFenWizardSteps, AddressOf Me.detach_SelnoFenWizardSteps)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SelnoFenJQueryEffect_SelnoFenWizardStep", Storage:="_SelnoFenWizardSteps", ThisKey:="ID", OtherKey:="MW_SelnoFenJQueryEffect")>  _
	Public Property SelnoFenWizardSteps() As EntitySet(Of SelnoFenWizardStep)
		Get
			Return Me._SelnoFenWizardSteps
		End Get
		Set
			Me._SelnoFenWizardSteps.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_SelnoFenWizardSteps(ByVal entity As SelnoFenWizardStep)
		Me.SendPropertyChanging
		entity.MW_SelnoFenJQueryEffect1 = Me
	End Sub
	
	Private Sub detach_SelnoFenWizardSteps(ByVal entity As SelnoFenWizardStep)
		Me.SendPropertyChanging
		entity.MW_SelnoFenJQueryEffect1 = Nothing
	End Sub
	
	
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_SelnoFenWorkType")>  _
Public Class MW_SelnoFenWorkType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
    Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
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
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
