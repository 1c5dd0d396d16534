' Maps rows of dbo.MW_CraneInclude to LINQ to SQL objects, each with a SmallInt key and an
' optional description of up to 250 characters. A column setter that receives a different value
' raises PropertyChanging before the write and PropertyChanged after it, so a tracker listening to
' these events sees the change coming. Two child collections link this ID to the MW_CraneInclude
' column of BI_TariffGroupProject and ProjectNID rows. Their attach and detach callbacks keep each
' child's back-reference in step with its membership.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_CraneInclude")>  _
Partial Public Class MW_CraneInclude
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging raise, so
	''' nothing is allocated per change, but listeners cannot tell which property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _BI_TariffGroupProjects As EntitySet(Of BI_TariffGroupProject)
	
	Private _ProjectNIDs As EntitySet(Of ProjectNID)
	
   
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
       ' Each EntitySet is wired to this instance's callbacks, so adding a child runs the attach
       ' method and removing one runs the detach method.
       Me._BI_TariffGroupProjects = New EntitySet(Of BI_TariffGroupProject)(AddressOf Me.attach_BI_TariffGroupProjects, AddressOf Me.detach_BI_TariffGroupProjects)
       Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)
       OnCreated
   End Sub
   
   <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Equal values skip both events, e.g. setting ID to 5 when it is already 5.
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
			' Shared String.Equals treats two Nothing values as equal, so assigning Nothing to an
			' unset description raises no events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_CraneInclude_BI_TariffGroupProject", Storage:="_BI_TariffGroupProjects", ThisKey:="ID", OtherKey:="MW_CraneInclude")>  _
	Public Property BI_TariffGroupProjects() As EntitySet(Of BI_TariffGroupProject)
		Get
			Return Me._BI_TariffGroupProjects
		End Get
		Set
			' Assign replaces the contents of the existing set instead of the set object, so the
			' callbacks wired in the constructor keep firing.
			Me._BI_TariffGroupProjects.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_CraneInclude_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="MW_CraneInclude")>  _
	Public Property ProjectNIDs() As EntitySet(Of ProjectNID)
		Get
			Return Me._ProjectNIDs
		End Get
		Set
			Me._ProjectNIDs.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' PropertyChanging is raised on this entity before the child's MW_CraneInclude1 is pointed
	''' back at it.
	''' </summary>
	Private Sub attach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
		Me.SendPropertyChanging
		entity.MW_CraneInclude1 = Me
	End Sub
	
	''' <summary>
	''' Clears the child's back-reference when the child leaves the set.
	''' </summary>
	Private Sub detach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
		Me.SendPropertyChanging
		entity.MW_CraneInclude1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
		Me.SendPropertyChanging
		entity.MW_CraneInclude1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
		Me.SendPropertyChanging
		entity.MW_CraneInclude1 = Nothing
	End Sub
End Class
