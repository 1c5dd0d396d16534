' Maps one row of the dbo.BI_UniversityType table for LINQ to SQL and reports changes to a change
' tracker through its property events. Each column setter compares the new value with the stored
' one and raises PropertyChanging before and PropertyChanged after writing the field. The two
' EntitySet collections, created in the constructor, hold the child education-log rows whose
' BI_UniversityType column equals this ID. Their attach and detach callbacks keep each child's
' BI_UniversityType1 reference in step as rows are added to or removed from a set.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Table(Name:="dbo.BI_UniversityType")> _
Public Class BI_UniversityType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every PropertyChanging event, so no argument object is created
	''' per change; its property name is empty, so listeners learn only that this row is about to
	''' change, not which column.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MemberCoreProfileEducationLogs As EntitySet(Of MemberCoreProfileEducationLog)
	
	Private _MemberCoreEducationLogs As EntitySet(Of MemberCoreEducationLog)
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreProfileEducationLogs = New EntitySet(Of MemberCoreProfileEducationLog)(AddressOf Me.attach_MemberCoreProfileEducationLogs, AddressOf Me.detach_MemberCoreProfileEducationLogs)
		Me._MemberCoreEducationLogs = New EntitySet(Of MemberCoreEducationLog)(AddressOf Me.attach_MemberCoreEducationLogs, AddressOf Me.detach_MemberCoreEducationLogs)
	End Sub
	
	''' <summary>
	''' The database assigns this SmallInt identity on insert, and AutoSync.OnInsert copies the
	''' generated value back into _ID afterwards. Code should leave it unset for new rows, and
	''' values must fit in -32768 to 32767.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the value already held raises no events, so the tracker sees no change.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' String.Equals treats two Nothing values as equal and compares ordinally, so only a real
	''' change in text, including case, counts as a change.
	''' </summary>
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
	Public Property Modifier() As System.Nullable(Of Integer)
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
	''' NChar(10) is fixed length, so SQL Server pads shorter values with spaces and a value read
	''' back may not equal the one written.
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
	Public Property Creator() As System.Nullable(Of Integer)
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
	''' Lists the child rows whose BI_UniversityType column holds this row's ID; the set can load
	''' those rows on first access.
	''' </summary>
	<Association(Name:="BI_UniversityType_MemberCoreProfileEducationLog", Storage:="_MemberCoreProfileEducationLogs", ThisKey:="ID", OtherKey:="BI_UniversityType")>  _
	Public Property MemberCoreProfileEducationLogs() As EntitySet(Of MemberCoreProfileEducationLog)
		Get
			Return Me._MemberCoreProfileEducationLogs
		End Get
		Set
			' Assign replaces the set's contents with the given rows instead of swapping the
			' collection object, so the attach and detach callbacks still run for each row added
			' or removed.
			Me._MemberCoreProfileEducationLogs.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_UniversityType_MemberCoreEducationLog", Storage:="_MemberCoreEducationLogs", ThisKey:="ID", OtherKey:="BI_UniversityType")>  _
	Public Property MemberCoreEducationLogs() As EntitySet(Of MemberCoreEducationLog)
		Get
			Return Me._MemberCoreEducationLogs
		End Get
		Set
			Me._MemberCoreEducationLogs.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raises the event only when a handler is attached; PropertyChangingEvent is the hidden field
	''' behind the PropertyChanging event.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
		
	End Sub
	
	''' <summary>
	''' Unlike PropertyChanging, this event carries the changed property's name, so a new args
	''' object is built for each call.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
	
	''' <summary>
	''' Runs when a row is added to the set: this object is reported as changing, and then the
	''' child's back-reference is pointed here so both sides of the relation agree.
	''' </summary>
	Private Sub attach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
		Me.SendPropertyChanging
		entity.BI_UniversityType1 = Me
	End Sub
	
	''' <summary>
	''' Runs when a row leaves the set and clears the child's back-reference, so the child no longer
	''' points to this row.
	''' </summary>
	Private Sub detach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
		Me.SendPropertyChanging
		entity.BI_UniversityType1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
		Me.SendPropertyChanging
		entity.BI_UniversityType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
		Me.SendPropertyChanging
		entity.BI_UniversityType1 = Nothing
	End Sub
End Class
