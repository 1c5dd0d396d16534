' Maps rows of dbo.BI_JobKind for LINQ to SQL: an identity key, a description, a code, audit
' columns and a collection of MemberCoreInfo children. Setters raise PropertyChanging, write the
' field and raise PropertyChanged, and only when the new value differs. The child collection calls
' attach and detach handlers, so editing it also sets or clears each child's BI_JobKind1.
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports system.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_JobKind")>  _
Public Class BI_JobKind
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One PropertyChanging argument with an empty name is shared by every instance and every
	''' property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
	
	Public Sub New()
		MyBase.New
		' The collection is given this object's attach and detach handlers here, so adding a child
		' points its BI_JobKind1 back at this row.
		Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
	End Sub
	
	''' <summary>
	''' Int IDENTITY with AutoSync.OnInsert: the database chooses the key on insert and LINQ to SQL
	''' copies it back into _ID afterwards.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			If (Me._ID <> value) Then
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
			' Ordinal, case-sensitive comparison where two Nothing values are equal; a case-only
			' change still counts as a change.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Nothing and 0 compare as different here, so clearing a value or setting it to 0 both
			' raise the events.
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) pads to ten characters, so text read back may carry trailing spaces and compare
	''' unequal to the same text without them.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	''' Each child row whose BI_JobKind column equals this ID belongs to MemberCoreInfos.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_JobKind_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="BI_JobKind")>  _
	Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
		Get
			Return Me._MemberCoreInfos
		End Get
		Set
			' The existing set is refilled rather than replaced, so its attach and detach handlers
			' stay in place.
			Me._MemberCoreInfos.Assign(value)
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
	
	''' <summary>
	''' Raises PropertyChanging on this object before the child's back-reference is set to this row.
	''' </summary>
	Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
		Me.SendPropertyChanging
		entity.BI_JobKind1 = Me
	End Sub
	
	''' <summary>
	''' Clears the removed child's back-reference, again announcing the change on this object first.
	''' </summary>
	Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
		Me.SendPropertyChanging
		entity.BI_JobKind1 = Nothing
	End Sub
End Class
