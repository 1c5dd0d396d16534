' Maps one row of dbo.BI_ValidationComment for LINQ to SQL, a parent to four kinds of child rows.
' The constructor builds one EntitySet per child type, each bound to an attach and detach
' callback. Adding a child to a set points that child's BI_ValidationComment1 at this object, and
' removing it sets that reference to Nothing. Column setters write only when the value differs,
' wrapping the write in PropertyChanging and PropertyChanged events so a change tracker can follow
' edits.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Table(Name:="dbo.BI_ValidationComment")> _
Public Class BI_ValidationComment
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single args object with an empty property name is reused for every PropertyChanging event
	''' this class raises.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _MemberCoreValidations As EntitySet(Of MemberCoreValidation)
	
	Private _DisjunctionMemberCoreCapcities As EntitySet(Of DisjunctionMemberCoreCapcity)
	
	Private _MemberCoreOffDays As EntitySet(Of MemberCoreOffDay)
	
	Private _MemberCores As EntitySet(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreValidations = New EntitySet(Of MemberCoreValidation)(AddressOf Me.attach_MemberCoreValidations, AddressOf Me.detach_MemberCoreValidations)
		Me._DisjunctionMemberCoreCapcities = New EntitySet(Of DisjunctionMemberCoreCapcity)(AddressOf Me.attach_DisjunctionMemberCoreCapcities, AddressOf Me.detach_DisjunctionMemberCoreCapcities)
		Me._MemberCoreOffDays = New EntitySet(Of MemberCoreOffDay)(AddressOf Me.attach_MemberCoreOffDays, AddressOf Me.detach_MemberCoreOffDays)
		Me._MemberCores = New EntitySet(Of MemberCore)(AddressOf Me.attach_MemberCores, AddressOf Me.detach_MemberCores)
	End Sub
	
	''' <summary>
	''' An Int identity primary key: the database generates it, and AutoSync.OnInsert refreshes _ID
	''' from the inserted row.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' The setter returns without events when the value is unchanged, so repeated
			' assignments of the same ID are not tracked as edits.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' The database column holds at most 50 characters; this setter does not check length.
	''' </summary>
	<Column(Storage:="_Description", DbType:="NVarChar(50)")>  _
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
	
	<Column(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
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
	
	''' <summary>
	''' Each of the four associations matches this ID against the BI_ValidationComment column of the
	''' child table.
	''' </summary>
	<Association(Name:="BI_ValidationComment_MemberCoreValidation", Storage:="_MemberCoreValidations", ThisKey:="ID", OtherKey:="BI_ValidationComment")>  _
	Public Property MemberCoreValidations() As EntitySet(Of MemberCoreValidation)
		Get
			Return Me._MemberCoreValidations
		End Get
		Set
			' Assign swaps the set's contents in place, and the attach and detach callbacks fire
			' for each row added or removed.
			Me._MemberCoreValidations.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_ValidationComment_DisjunctionMemberCoreCapcity", Storage:="_DisjunctionMemberCoreCapcities", ThisKey:="ID", OtherKey:="BI_ValidationComment")>  _
	Public Property DisjunctionMemberCoreCapcities() As EntitySet(Of DisjunctionMemberCoreCapcity)
		Get
			Return Me._DisjunctionMemberCoreCapcities
		End Get
		Set
			Me._DisjunctionMemberCoreCapcities.Assign(value)
		End Set
	End Property
	
	<Association(Name:="BI_ValidationComment_MemberCoreOffDay", Storage:="_MemberCoreOffDays", ThisKey:="ID", OtherKey:="BI_ValidationComment")>  _
	Public Property MemberCoreOffDays() As EntitySet(Of MemberCoreOffDay)
		Get
			Return Me._MemberCoreOffDays
		End Get
		Set
			Me._MemberCoreOffDays.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' MemberCore rows that refer to this comment through their BI_ValidationComment column.
	''' </summary>
	<Association(Name:="BI_ValidationComment_MemberCore", Storage:="_MemberCores", ThisKey:="ID", OtherKey:="BI_ValidationComment")>  _
	Public Property MemberCores() As EntitySet(Of MemberCore)
		Get
			Return Me._MemberCores
		End Get
		Set
			Me._MemberCores.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before a field is written; with no handler attached, nothing is raised.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
		
	End Sub
	
	''' <summary>
	''' Raised after the field is written and names the property that changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
	
	''' <summary>
	''' Attach and detach share one pattern for every child type: report this object as changing,
	''' then set or clear the child's BI_ValidationComment1 reference.
	''' </summary>
	Private Sub attach_MemberCoreValidations(ByVal entity As MemberCoreValidation)
		Me.SendPropertyChanging
		entity.BI_ValidationComment1 = Me
	End Sub
	
	Private Sub detach_MemberCoreValidations(ByVal entity As MemberCoreValidation)
		Me.SendPropertyChanging
		entity.BI_ValidationComment1 = Nothing
	End Sub
	
	Private Sub attach_DisjunctionMemberCoreCapcities(ByVal entity As DisjunctionMemberCoreCapcity)
		Me.SendPropertyChanging
		entity.BI_ValidationComment1 = Me
	End Sub
	
	Private Sub detach_DisjunctionMemberCoreCapcities(ByVal entity As DisjunctionMemberCoreCapcity)
		Me.SendPropertyChanging
		entity.BI_ValidationComment1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreOffDays(ByVal entity As MemberCoreOffDay)
		Me.SendPropertyChanging
		entity.BI_ValidationComment1 = Me
	End Sub
	
	Private Sub detach_MemberCoreOffDays(ByVal entity As MemberCoreOffDay)
		Me.SendPropertyChanging
		entity.BI_ValidationComment1 = Nothing
	End Sub
	
	Private Sub attach_MemberCores(ByVal entity As MemberCore)
		Me.SendPropertyChanging
		entity.BI_ValidationComment1 = Me
	End Sub
	
	''' <summary>
	''' Setting the reference to Nothing removes the child's link to this row on the object side.
	''' </summary>
	Private Sub detach_MemberCores(ByVal entity As MemberCore)
		Me.SendPropertyChanging
		entity.BI_ValidationComment1 = Nothing
	End Sub
End Class
