' Maps one row of dbo.SettingUser for a LINQ to SQL DataContext. It holds scalar columns and one
' collection of the MemberCoreMassageSetting rows whose SettingUser column matches this row's ID.
' Scalar setters ignore unchanged values and otherwise raise PropertyChanging, store the value and
' raise PropertyChanged. The collection is built in the constructor with attach and detach
' callbacks. Adding a child points its SettingUser1 at this object and removing one sets it to
' Nothing, which keeps both ends of the link agreeing.
Option Strict Off
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SettingUser")>  _
Public Class SettingUser
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' A single nameless argument object is reused for every PropertyChanging event raised by any
	''' SettingUser.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Private Fields"
	Private _ID As Decimal
	
	Private _UserAgent As System.Nullable(Of Integer)
	
	Private _MW_SettingUserType As System.Nullable(Of Short)
	
	Private _Description As String
	
	Private _Comment As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _Recievers As String
	
	''' <summary>
	''' Never Nothing once the constructor has run; its property setter refills this set rather than
	''' replacing it.
	''' </summary>
	Private _MemberCoreMassageSettings As EntitySet(Of MemberCoreMassageSetting)
	
	#End Region
	
	Public Sub New()
		MyBase.New
		' Creating the set here wires the callbacks before any child can be added, so every Add
		' and Remove runs them.
		Me._MemberCoreMassageSettings = New EntitySet(Of MemberCoreMassageSetting)(AddressOf Me.attach_MemberCoreMassageSettings, AddressOf Me.detach_MemberCoreMassageSettings)
	End Sub
	
	''' <summary>
	''' Identity assigned by the database; AutoSync.OnInsert copies the new value back here after
	''' the insert succeeds.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserAgent", DbType:="Int")>  _
	Public Property UserAgent() As System.Nullable(Of Integer)
		Get
			Return Me._UserAgent
		End Get
		Set
			' Nullable Equals makes Nothing equal to Nothing and different from any number, so 0
			' replacing Nothing is still a change.
			If (Me._UserAgent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._UserAgent = value
				Me.SendPropertyChanged("UserAgent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_SettingUserType", DbType:="SmallInt")>  _
	Public Property MW_SettingUserType() As System.Nullable(Of Short)
		Get
			Return Me._MW_SettingUserType
		End Get
		Set
			If (Me._MW_SettingUserType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_SettingUserType = value
				Me.SendPropertyChanged("MW_SettingUserType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' String.Equals tolerates Nothing on both sides; the 250-character column limit is not
			' enforced by this setter.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(4000)")>  _
	Public Property Comment() As String
		Get
			Return Me._Comment
		End Get
		Set
			If (String.Equals(Me._Comment, value) = false) Then
				Me.SendPropertyChanging
				Me._Comment = value
				Me.SendPropertyChanged("Comment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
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
	''' NChar(10) is fixed-length, so a shorter value read back from the database comes padded with
	''' spaces to 10 characters, and assigning the unpadded text then counts as a change.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Recievers", DbType:="NVarChar(250)")>  _
	Public Property Recievers() As String
		Get
			Return Me._Recievers
		End Get
		Set
			If (String.Equals(Me._Recievers, value) = false) Then
				Me.SendPropertyChanging
				Me._Recievers = value
				Me.SendPropertyChanged("Recievers")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Children are matched by their SettingUser column against this row's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SettingUser_MemberCoreMassageSetting", Storage:="_MemberCoreMassageSettings", ThisKey:="ID", OtherKey:="SettingUser")>  _
	Public Property MemberCoreMassageSettings() As EntitySet(Of MemberCoreMassageSetting)
		Get
			Return Me._MemberCoreMassageSettings
		End Get
		Set
			' Assign clears the set and adds the given items, running the detach callback for each
			' child removed and the attach callback for each one added.
			Me._MemberCoreMassageSettings.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before a field or the child set changes, so the change tracker can capture this row's
	''' original state; skipped when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised after the new value is stored, carrying the property's name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Runs when a child enters the set. PropertyChanging fires on this parent first, and then the
	''' child's SettingUser1 is set to this object so its side of the link matches.
	''' </summary>
	Private Sub attach_MemberCoreMassageSettings(ByVal entity As MemberCoreMassageSetting)
		Me.SendPropertyChanging
		entity.SettingUser1 = Me
	End Sub
	
	''' <summary>
	''' The reverse of attach: a child leaving the set gets SettingUser1 cleared to Nothing.
	''' </summary>
	Private Sub detach_MemberCoreMassageSettings(ByVal entity As MemberCoreMassageSetting)
		Me.SendPropertyChanging
		entity.SettingUser1 = Nothing
	End Sub
End Class
