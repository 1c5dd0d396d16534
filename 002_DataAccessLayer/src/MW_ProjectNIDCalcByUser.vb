' Maps the dbo.MW_ProjectNIDCalcByUser table to a LINQ to SQL entity with a small-integer primary
' key, an optional description of up to 250 characters and three collections of child rows keyed
' to this row's ID. Setters raise PropertyChanging before storing a new value and PropertyChanged
' after it, so a change-tracking DataContext can capture the old state first. Each child
' collection is an EntitySet built in the constructor with attach and detach callbacks. These
' callbacks point each added child's back-reference at this row and clear it for each removed
' child.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel



<Table(Name:="dbo.MW_ProjectNIDCalcByUser")>  _
Public Class MW_ProjectNIDCalcByUser
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging event, so
	''' handlers learn only that this entity is about to change, not which member.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCoreActivityLogs As EntitySet(Of MemberCoreActivityLog)
	
	Private _BI_ProjectReqTypes As EntitySet(Of BI_ProjectReqType)
	
	Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)
	
   Public Sub New()
		MyBase.New
     ' The callbacks are wired here, before any child can be added, because the EntitySet calls
     ' them on every add and remove.
     Me._MemberCoreActivityLogs = New EntitySet(Of MemberCoreActivityLog)(AddressOf Me.attach_MemberCoreActivityLogs, AddressOf Me.detach_MemberCoreActivityLogs)
     Me._BI_ProjectReqTypes = New EntitySet(Of BI_ProjectReqType)(AddressOf Me.attach_BI_ProjectReqTypes, AddressOf Me.detach_BI_ProjectReqTypes)
     Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
	End Sub
	
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
       ' Equal values skip both events, so setting ID from 5 to 5 does not mark the row as
       ' modified.
       If ((Me._ID = value)  _
             = false) Then
         Me.SendPropertyChanging
         Me._ID = value
         Me.SendPropertyChanged("ID")
       End If
		End Set
	End Property

   <Column(Storage:="_Description", DbType:="NVarChar(250)")>
   Public Property Description() As String
		Get
			Return Me._Description
		End Get
     Set
       ' String.Equals compares ordinally, so a case-only edit such as "abc" to "ABC" still counts
       ' as a change.
       If (String.Equals(Me._Description, value) = false) Then
         Me.SendPropertyChanging
         Me._Description = value
         Me.SendPropertyChanged("Description")
       End If
		End Set
	End Property
	
	''' <summary>
	''' The set holds child rows whose MW_ProjectNIDCalcByUser value equals this row's ID.
	''' </summary>
	<Association(Name:="MW_ProjectNIDCalcByUser_MemberCoreActivityLog", Storage:="_MemberCoreActivityLogs", OtherKey:="MW_ProjectNIDCalcByUser", ThisKey:="ID")>  _
	Public Property MemberCoreActivityLogs() As EntitySet(Of MemberCoreActivityLog)
		Get
			Return Me._MemberCoreActivityLogs
		End Get
		Set
			' Assign replaces the set's contents rather than the set object, so the callbacks
			' still run for children added and removed.
			Me._MemberCoreActivityLogs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="MW_ProjectNIDCalcByUser_BI_ProjectReqType", Storage:="_BI_ProjectReqTypes", OtherKey:="MW_ProjectNIDCalcByUser", ThisKey:="ID")>  _
	Public Property BI_ProjectReqTypes() As EntitySet(Of BI_ProjectReqType)
		Get
			Return Me._BI_ProjectReqTypes
		End Get
		Set
			Me._BI_ProjectReqTypes.Assign(value)
		End Set
	End Property
	
	<Association(Name:="MW_ProjectNIDCalcByUser_MemberCoreActivity", Storage:="_MemberCoreActivities", OtherKey:="MW_ProjectNIDCalcByUser", ThisKey:="ID")>  _
	Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
		Get
			Return Me._MemberCoreActivities
		End Get
		Set
			Me._MemberCoreActivities.Assign(value)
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		' Announcing a pending change on the parent before the child's reference moves lets a
		' tracker record this entity's state beforehand.
		Me.SendPropertyChanging
		entity.MW_ProjectNIDCalcByUser1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivityLogs(ByVal entity As MemberCoreActivityLog)
		Me.SendPropertyChanging
		entity.MW_ProjectNIDCalcByUser1 = Nothing
	End Sub
	
	Private Sub attach_BI_ProjectReqTypes(ByVal entity As BI_ProjectReqType)
		Me.SendPropertyChanging
		entity.MW_ProjectNIDCalcByUser1 = Me
	End Sub
	
	Private Sub detach_BI_ProjectReqTypes(ByVal entity As BI_ProjectReqType)
		Me.SendPropertyChanging
		entity.MW_ProjectNIDCalcByUser1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_ProjectNIDCalcByUser1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MW_ProjectNIDCalcByUser1 = Nothing
	End Sub
End Class
