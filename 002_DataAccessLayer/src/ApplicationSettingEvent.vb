' Maps one row of dbo.ApplicationSettingEvent to an object that LINQ to SQL can load, track and
' save: a comment, creator and modifier fields, two status codes and SMTP sending settings. Each
' column setter compares the new value with the stored one. Only on a real change does it raise
' PropertyChanging, write the field and then raise PropertyChanged, which is how a listening
' change tracker learns what to update. Two foreign-key columns are paired with EntityRef
' associations to MW_SmsStatuse and ApplicationSettingEventHistory. The association setters keep
' the key column and the parent's ApplicationSettingEvents collection in step, and the key setters
' refuse a change once the association holds an entity.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.ApplicationSettingEvent")>  _
Public Class ApplicationSettingEvent
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance is reused for every PropertyChanging raise on every entity, so no args
	''' object is allocated per set. Its property name is empty, so listeners learn that something
	''' will change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Private fields for all columns"
       Private _ID As Decimal
       Private _MW_SmsStatuse As Nullable(Of Short)
       Private _Modifier As Nullable(Of Integer)
       ''' <summary>
       ''' ModifiedDate and CreatedDate are held as text, not date values, in fixed-width NChar(10)
       ''' columns, which the database pads with spaces to ten characters.
       ''' </summary>
       Private _ModifiedDate As String
       Private _Creator As Nullable(Of Integer)
       Private _CreatedDate As String
       Private _UserComment As String
       Private _ApplicationSettingEventHistory As Nullable(Of Decimal)
       Private _MW_EmailStatuse As Nullable(Of Short)
       Private _SmtpServer As String
       Private _FromEmail As String
       Private _SmtpPort As String
       Private _SmtpUserName As String
       Private _SmtpPassword As String
	#End Region
	
	#Region "Private fields for all associations"
	Private _MW_SmsStatuse1 As EntityRef(Of MW_SmsStatuse)
	Private _ApplicationSettingEventHistory1 As EntityRef(Of ApplicationSettingEventHistory)
	#End Region
	
	''' <summary>
	''' The EntityRefs must exist before any property runs, because the foreign-key setters read
	''' HasLoadedOrAssignedValue and the association getters read Entity.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MW_SmsStatuse1 = New EntityRef(Of MW_SmsStatuse)
		Me._ApplicationSettingEventHistory1 = New EntityRef(Of ApplicationSettingEventHistory)
	End Sub
	
	#Region "Columns"
	''' <summary>
	''' Primary key, not marked as database-generated, so the caller supplies the value before
	''' insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Decimal(18,0) NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Plain inequality suffices because Decimal is not nullable; the nullable columns use
			' Equals so that Nothing against Nothing counts as no change.
			If (Me._ID <> value) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_SmsStatuse", DbType:="SmallInt")>  _
	Public Property MW_SmsStatuse() As Nullable(Of Short)
		Get
			Return Me._MW_SmsStatuse
		End Get
		Set
			' Example: 3 to 3 does nothing, Nothing to Nothing does nothing, and 3 to 5 runs the
			' body.
			If (Me._MW_SmsStatuse.Equals(value) = false) Then
				' Once MW_SmsStatuse1 has been loaded or assigned, the key may change only through
				' that association; a direct write would leave the key and the referenced entity
				' disagreeing, so the setter throws.
				If Me._MW_SmsStatuse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				' Raised before the field is written, so a listener can still read the original
				' value.
				Me.SendPropertyChanging
				Me._MW_SmsStatuse = value
				Me.SendPropertyChanged("MW_SmsStatuse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Nullable(Of Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side; Nothing equals Nothing, but
			' Nothing and an empty string differ and do raise the events.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
	Public Property UserComment() As String
		Get
			Return Me._UserComment
		End Get
		Set
			If (String.Equals(Me._UserComment, value) = false) Then
				Me.SendPropertyChanging
				Me._UserComment = value
				Me.SendPropertyChanged("UserComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ApplicationSettingEventHistory", DbType:="Decimal(18,0)")>  _
	Public Property ApplicationSettingEventHistory() As Nullable(Of Decimal)
		Get
			Return Me._ApplicationSettingEventHistory
		End Get
		Set
			If (Me._ApplicationSettingEventHistory.Equals(value) = false) Then
				' Same guard as MW_SmsStatuse, tied to ApplicationSettingEventHistory1.
				If Me._ApplicationSettingEventHistory1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._ApplicationSettingEventHistory = value
				Me.SendPropertyChanged("ApplicationSettingEventHistory")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_EmailStatuse", DbType:="SmallInt")>  _
	Public Property MW_EmailStatuse() As Nullable(Of Short)
		Get
			Return Me._MW_EmailStatuse
		End Get
		Set
			' No association is declared for this column, so its setter has no foreign-key guard.
			If (Me._MW_EmailStatuse.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_EmailStatuse = value
				Me.SendPropertyChanged("MW_EmailStatuse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SmtpServer", DbType:="NVarChar(2500)")>  _
	Public Property SmtpServer() As String
		Get
			Return Me._SmtpServer
		End Get
		Set
			If (String.Equals(Me._SmtpServer, value) = false) Then
				Me.SendPropertyChanging
				Me._SmtpServer = value
				Me.SendPropertyChanged("SmtpServer")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromEmail", DbType:="NVarChar(2500)")>  _
	Public Property FromEmail() As String
		Get
			Return Me._FromEmail
		End Get
		Set
			If (String.Equals(Me._FromEmail, value) = false) Then
				Me.SendPropertyChanging
				Me._FromEmail = value
				Me.SendPropertyChanged("FromEmail")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SmtpPort", DbType:="NVarChar(250)")>  _
	Public Property SmtpPort() As String
		Get
			Return Me._SmtpPort
		End Get
		Set
			If (String.Equals(Me._SmtpPort, value) = false) Then
				Me.SendPropertyChanging
				Me._SmtpPort = value
				Me.SendPropertyChanged("SmtpPort")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SmtpUserName", DbType:="NVarChar(250)")>  _
	Public Property SmtpUserName() As String
		Get
			Return Me._SmtpUserName
		End Get
		Set
			If (String.Equals(Me._SmtpUserName, value) = false) Then
				Me.SendPropertyChanging
				Me._SmtpUserName = value
				Me.SendPropertyChanged("SmtpUserName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SmtpPassword", DbType:="NVarChar(250)")>  _
	Public Property SmtpPassword() As String
		Get
			Return Me._SmtpPassword
		End Get
		Set
			If (String.Equals(Me._SmtpPassword, value) = false) Then
				Me.SendPropertyChanging
				Me._SmtpPassword = value
				Me.SendPropertyChanged("SmtpPassword")
			End If
		End Set
	End Property
	#End Region
	
	#Region "Children"
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SmsStatuse_ApplicationSettingEvent", Storage:="_MW_SmsStatuse1", ThisKey:="MW_SmsStatuse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_SmsStatuse1() As MW_SmsStatuse
		Get
			Return Me._MW_SmsStatuse1.Entity
		End Get
		Set
			Dim previousValue As MW_SmsStatuse = Me._MW_SmsStatuse1.Entity
			' The body runs on a real change and also when the reference was never loaded or
			' assigned, so assigning Nothing to a fresh entity still marks the reference assigned
			' and clears the key column.
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._MW_SmsStatuse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before the old parent's collection is updated. If
					' that removal sets this property back to Nothing, the setter then finds no
					' change and returns instead of recursing.
					Me._MW_SmsStatuse1.Entity = Nothing
					previousValue.ApplicationSettingEvents.Remove(Me)
				End If
				' Set before Add for the same reason: a callback assigning this entity back to
				' value sees an equal, assigned reference and stops.
				Me._MW_SmsStatuse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ApplicationSettingEvents.Add(Me)
					' The field is written directly, because the MW_SmsStatuse setter would now
					' throw. Example: a parent with ID 2 leaves MW_SmsStatuse at 2, and assigning
					' Nothing leaves it Nothing.
					Me._MW_SmsStatuse = value.ID
				Else
					Me._MW_SmsStatuse = Nothing
				End If
				Me.SendPropertyChanged("MW_SmsStatuse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ApplicationSettingEventHistory_ApplicationSettingEvent", Storage:="_ApplicationSettingEventHistory1", ThisKey:="ApplicationSettingEventHistory", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ApplicationSettingEventHistory1() As ApplicationSettingEventHistory
		Get
			Return Me._ApplicationSettingEventHistory1.Entity
		End Get
		Set
			' Same sequence as MW_SmsStatuse1: leave the old parent's ApplicationSettingEvents,
			' join the new one, then copy its ID into the key or clear it.
			Dim previousValue As ApplicationSettingEventHistory = Me._ApplicationSettingEventHistory1.Entity
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._ApplicationSettingEventHistory1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._ApplicationSettingEventHistory1.Entity = Nothing
					previousValue.ApplicationSettingEvents.Remove(Me)
				End If
				Me._ApplicationSettingEventHistory1.Entity = value
				If (Not (value) Is Nothing) Then
					value.ApplicationSettingEvents.Add(Me)
					Me._ApplicationSettingEventHistory = value.ID
				Else
					Me._ApplicationSettingEventHistory = Nothing
				End If
				Me.SendPropertyChanged("ApplicationSettingEventHistory1")
			End If
		End Set
	End Property
	#End Region
	
	#Region "INotifyPropertyChanging Members"
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	#End Region
	
	#Region "INotifyPropertyChanged Members"
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	#End Region
	
	#Region "SendPropertyChanging and SendPropertyChanged Methods"
	
	Protected Overridable Sub SendPropertyChanging()
           ' PropertyChangingEvent is the backing field Visual Basic generates for the event; it
           ' is Nothing while no handler is attached.
           If (Not (Me.PropertyChangingEvent) Is Nothing) Then
               RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
           End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
           ' Unlike PropertyChanging, a new args object names the property, so listeners can tell
           ' what changed.
           If (Not (Me.PropertyChangedEvent) Is Nothing) Then
               RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
           End If
	End Sub
	
	#End Region
	
End Class
