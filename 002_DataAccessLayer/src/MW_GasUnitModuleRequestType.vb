' Maps rows of dbo.MW_GasUnitModuleRequestType for LINQ to SQL: a Short key, a description, and
' two child collections of GasUnit and UserApplicationGasModule rows that are joined on ID. The
' scalar setters raise the changing and changed notifications only when the new value differs from
' the stored one, so a change tracker can record the original state before the write. The child
' collections call the attach and detach handlers whenever an entity is added or removed. Those
' handlers point the child's MW_GasUnitModuleRequestType1 reference at this object or clear it,
' which keeps both sides of the link in step.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Table(Name:="dbo.MW_GasUnitModuleRequestType")>  _
Public Class MW_GasUnitModuleRequestType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared argument object with an empty property name is reused for every changing
	''' notification, so listeners learn only that something on this entity is about to change, not
	''' which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _GasUnits As EntitySet(Of GasUnit)
	
	Private _UserApplicationGasModules As EntitySet(Of UserApplicationGasModule)
	
	Public Sub New()
		MyBase.New
		' The collections are created here with the attach and detach handlers bound, so they
		' exist before any row is loaded. Replacing them later would lose those handlers, which is
		' why the collection setters call Assign instead of swapping the field.
		Me._GasUnits = New EntitySet(Of GasUnit)(AddressOf Me.attach_GasUnits, AddressOf Me.detach_GasUnits)
		Me._UserApplicationGasModules = New EntitySet(Of UserApplicationGasModule)(AddressOf Me.attach_UserApplicationGasModules, AddressOf Me.detach_UserApplicationGasModules)
	End Sub
	
	''' <summary>
	''' The key is not generated by the database, so callers must set it before insert; it is also
	''' the value that child rows match through their MW_GasUnitModuleRequestType column.
	''' </summary>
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasUnitModuleRequestType_GasUnit", Storage:="_GasUnits", ThisKey:="ID", OtherKey:="MW_GasUnitModuleRequestType")>  _
	Public Property GasUnits() As EntitySet(Of GasUnit)
		Get
			Return Me._GasUnits
		End Get
		Set
			' Assign replaces the contents of the existing set, so each removed child goes through
			' detach and each added child through attach.
			Me._GasUnits.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasUnitModuleRequestType_UserApplicationGasModule", Storage:="_UserApplicationGasModules", ThisKey:="ID", OtherKey:="MW_GasUnitModuleRequestType")>  _
	Public Property UserApplicationGasModules() As EntitySet(Of UserApplicationGasModule)
		Get
			Return Me._UserApplicationGasModules
		End Get
		Set
			Me._UserApplicationGasModules.Assign(value)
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
	
	Private Sub attach_GasUnits(ByVal entity As GasUnit)
		' The parent raises its own changing notification before the child's back-reference is
		' touched, so a listener sees this entity as modified too.
		Me.SendPropertyChanging
		entity.MW_GasUnitModuleRequestType1 = Me
	End Sub
	
	Private Sub detach_GasUnits(ByVal entity As GasUnit)
		Me.SendPropertyChanging
		entity.MW_GasUnitModuleRequestType1 = Nothing
	End Sub
	
	Private Sub attach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
		Me.SendPropertyChanging
		entity.MW_GasUnitModuleRequestType1 = Me
	End Sub
	
	Private Sub detach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
		Me.SendPropertyChanging
		entity.MW_GasUnitModuleRequestType1 = Nothing
	End Sub
End Class
