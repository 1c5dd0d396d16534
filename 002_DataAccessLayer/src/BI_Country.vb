' Maps each row of the dbo.BI_Country table to an object for LINQ to SQL, with scalar column
' properties and four one-to-many child collections keyed on ID. A setter raises events only when
' the new value differs from the stored one: PropertyChanging fires before the write and
' PropertyChanged after it, so a DataContext can track edits. The constructor creates the child
' collections with attach and detach callbacks, so adding or removing a child also sets or clears
' that child's reference to this country.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel



<Table(Name:="dbo.BI_Country")>  _
Public Class BI_Country
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging
	''' notification, so listeners learn only that this entity is about to change, not which
	''' property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Modifier As Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	''' <summary>
	''' These child collections must stay non-null, because the association setters call Assign on
	''' the existing field rather than replacing it.
	''' </summary>
	Private _BI_Provinces As EntitySet(Of BI_Province)
	
	Private _MemberCoreProfileEducationLogs As EntitySet(Of MemberCoreProfileEducationLog)
	
	Private _MemberCoreWorkLogs As EntitySet(Of MemberCoreWorkLog)
	
	Private _MemberCoreEducationLogs As EntitySet(Of MemberCoreEducationLog)
	
	Public Sub New()
		MyBase.New
		' The set calls each callback pair when an entity is added or removed, which keeps the
		' child's country reference in step with membership.
		Me._BI_Provinces = New EntitySet(Of BI_Province)(AddressOf Me.attach_BI_Provinces, AddressOf Me.detach_BI_Provinces)
		Me._MemberCoreProfileEducationLogs = New EntitySet(Of MemberCoreProfileEducationLog)(AddressOf Me.attach_MemberCoreProfileEducationLogs, AddressOf Me.detach_MemberCoreProfileEducationLogs)
		Me._MemberCoreWorkLogs = New EntitySet(Of MemberCoreWorkLog)(AddressOf Me.attach_MemberCoreWorkLogs, AddressOf Me.detach_MemberCoreWorkLogs)
		Me._MemberCoreEducationLogs = New EntitySet(Of MemberCoreEducationLog)(AddressOf Me.attach_MemberCoreEducationLogs, AddressOf Me.detach_MemberCoreEducationLogs)
	End Sub
	
	''' <summary>
	''' The database generates this IDENTITY value, and AutoSync.OnInsert copies it back after the
	''' insert, so a new object holds 0 until SubmitChanges.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' String.Equals treats two Nothing values as equal but Nothing and an empty string as
			' different, so assigning "" over Nothing still raises both events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Nullable Equals returns True when both sides lack a value, so writing Nothing over
			' Nothing raises no events.
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed length, so SQL Server pads shorter text with spaces: a 6-character value
	''' reads back as 10 characters and then compares unequal to the unpadded string.
	''' </summary>
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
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
	
	<Column(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As Nullable(Of Integer)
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
	
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate() As String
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
	
	''' <summary>
	''' Holds the BI_Province rows whose BI_Country column equals this ID; the setter replaces the
	''' set's contents through Assign instead of swapping the object.
	''' </summary>
	<Association(Name:="BI_Country_BI_Province", Storage:="_BI_Provinces", ThisKey:="ID", OtherKey:="BI_Country")>  _
	Public Property BI_Provinces() As EntitySet(Of BI_Province)
		Get
			Return Me._BI_Provinces
		End Get
		Set
			Me._BI_Provinces.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' These rows are matched on the child's BI_Countrysecond column, while the attach callback
	''' below writes the child's BI_Country property.
	''' </summary>
	<Association(Name:="BI_Country_MemberCoreProfileEducationLog", Storage:="_MemberCoreProfileEducationLogs", ThisKey:="ID", OtherKey:="BI_Countrysecond")>  _
	Public Property MemberCoreProfileEducationLogs() As EntitySet(Of MemberCoreProfileEducationLog)
		Get
			Return Me._MemberCoreProfileEducationLogs
		End Get
		Set
			Me._MemberCoreProfileEducationLogs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_Country_MemberCoreWorkLog", Storage:="_MemberCoreWorkLogs", ThisKey:="ID", OtherKey:="BI_Country")>  _
	Public Property MemberCoreWorkLogs() As EntitySet(Of MemberCoreWorkLog)
		Get
			Return Me._MemberCoreWorkLogs
		End Get
		Set
			Me._MemberCoreWorkLogs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_Country_MemberCoreEducationLog", Storage:="_MemberCoreEducationLogs", ThisKey:="ID", OtherKey:="BI_Country")>  _
	Public Property MemberCoreEducationLogs() As EntitySet(Of MemberCoreEducationLog)
		Get
			Return Me._MemberCoreEducationLogs
		End Get
		Set
			Me._MemberCoreEducationLogs.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' This raises the event only when a handler is subscribed, and it fires before the field
		' changes so a tracker can still read the old value.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Runs when a province is added to the set; it marks this country as changing, then points the
	''' child's BI_Country1 reference here.
	''' </summary>
	Private Sub attach_BI_Provinces(entity As BI_Province)
		Me.SendPropertyChanging
		entity.BI_Country1 = Me
	End Sub
	
	Private Sub detach_BI_Provinces(entity As BI_Province)
		Me.SendPropertyChanging
		entity.BI_Country1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreProfileEducationLogs(entity As MemberCoreProfileEducationLog)
		Me.SendPropertyChanging
		entity.BI_Country = Me
	End Sub
	
	Private Sub detach_MemberCoreProfileEducationLogs(entity As MemberCoreProfileEducationLog)
		Me.SendPropertyChanging
		entity.BI_Country = Nothing
	End Sub
	
	Private Sub attach_MemberCoreWorkLogs(entity As MemberCoreWorkLog)
		Me.SendPropertyChanging
		entity.BI_Country1 = Me
	End Sub
	
	Private Sub detach_MemberCoreWorkLogs(entity As MemberCoreWorkLog)
		Me.SendPropertyChanging
		entity.BI_Country1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreEducationLogs(entity As MemberCoreEducationLog)
		Me.SendPropertyChanging
		entity.BI_Country1 = Me
	End Sub
	
	Private Sub detach_MemberCoreEducationLogs(entity As MemberCoreEducationLog)
		Me.SendPropertyChanging
		entity.BI_Country1 = Nothing
	End Sub
End Class
