' Maps each row of the BI_CondemnationVote table to a LINQ to SQL entity with a description and a
' code, raising change events around each real assignment. Its MemberCoreCondemnations set holds
' the child rows that reference this vote, and the set's callbacks keep each child's
' BI_CondemnationVote1 reference in step with membership.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_CondemnationVote")>  _
Public Class BI_CondemnationVote
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _MemberCoreCondemnations As EntitySet(Of MemberCoreCondemnation)
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreCondemnations = New EntitySet(Of MemberCoreCondemnation)(AddressOf Me.attach_MemberCoreCondemnations, AddressOf Me.detach_MemberCoreCondemnations)
	End Sub
	
	''' <summary>
	''' Identity primary key filled by the database; AutoSync.OnInsert copies it back after insert,
	''' and because the setter skips equal values, writing the same ID raises no events.
	''' </summary>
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
			' Nothing and a non-empty string compare unequal here, so clearing a description
			' raises both events.
			If (String.Equals(Me._Description, value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Joins this row's ID to the BI_CondemnationVote column of MemberCoreCondemnation.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationVote_MemberCoreCondemnation", Storage:="_MemberCoreCondemnations", ThisKey:="ID", OtherKey:="BI_CondemnationVote")>  _
	Public Property MemberCoreCondemnations() As EntitySet(Of MemberCoreCondemnation)
		Get
			Return Me._MemberCoreCondemnations
		End Get
		Set
			Me._MemberCoreCondemnations.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by the EntitySet for each added child; the change is announced on this row before the
	''' child's reference is set to it.
	''' </summary>
	Private Sub attach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
		Me.SendPropertyChanging
		entity.BI_CondemnationVote1 = Me
	End Sub
	
	''' <summary>
	''' Called for each child removed from the set, including removals made by Assign in the
	''' MemberCoreCondemnations setter.
	''' </summary>
	Private Sub detach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
		Me.SendPropertyChanging
		entity.BI_CondemnationVote1 = Nothing
	End Sub
End Class
