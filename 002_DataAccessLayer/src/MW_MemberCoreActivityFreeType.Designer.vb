Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberCoreActivityFreeType")>  _
Public Class MW_MemberCoreActivityFreeType
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)
	
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreActivityFreeType_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="MW_MemberCoreActivityFreeType")>  _
	Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
		Get
			Return Me._MemberCoreActivities
		End Get
		Set
			Me._MemberCoreActivities.Assign(value)
		End Set
	End Property
	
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
	
	Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberCoreActivityFreeType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_MemberCoreActivityFreeType1 = Nothing
	End Sub
End Class
