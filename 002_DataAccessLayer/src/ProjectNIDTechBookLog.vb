' Maps one row of dbo.ProjectNIDTechBookLog, holding text log fields and two decimal keys, to a
' LINQ to SQL entity. Setters raise PropertyChanging before and PropertyChanged after storing a
' changed value and do nothing for an equal one. Only ProjectNIDTechBookPageingTemplate is tied to
' a reference, ProjectNIDTechBookPageingTemplate1, which keeps that key and the template's
' ProjectNIDTechBookLogs collection in step when assigned.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Table(Name:="dbo.ProjectNIDTechBookLog")>  _
Public Class ProjectNIDTechBookLog
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One empty-named args object is reused for every PropertyChanging event on every instance.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _ProjectNIDTechBookPageingTemplate As System.Nullable(Of Decimal)
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _LogDateTime As String
	
	Private _LogIP As String
	
	Private _LogUser As String
	
	Private _UserType As String
	
	Private _TableInfo As String
	
	Private _ProjectNIDTechBookPageingTemplate1 As EntityRef(Of ProjectNIDTechBookPageingTemplate)
	
	Public Sub New()
		MyBase.New
		Me._ProjectNIDTechBookPageingTemplate1 = CType(Nothing,EntityRef(Of ProjectNIDTechBookPageingTemplate))
	End Sub
	
	''' <summary>
	''' Decimal(36,0) identity generated by the database; AutoSync.OnInsert refreshes this value
	''' after the row is inserted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDTechBookPageingTemplate", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNIDTechBookPageingTemplate() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNIDTechBookPageingTemplate
		End Get
		Set
			If (Me._ProjectNIDTechBookPageingTemplate.Equals(value) = false) Then
				' After the template reference is loaded or assigned, changing the raw key throws;
				' it must be changed through ProjectNIDTechBookPageingTemplate1 so the two stay
				' consistent.
				If (Me._ProjectNIDTechBookPageingTemplate1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._ProjectNIDTechBookPageingTemplate = value
				Me.SendPropertyChanged("ProjectNIDTechBookPageingTemplate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A plain nullable column with no reference property here, so any value can be set at any time
	''' without the foreign-key guard.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			If (Me._ProjectNID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LogDateTime", DbType:="NVarChar(250)")>  _
	Public Property LogDateTime() As String
		Get
			Return Me._LogDateTime
		End Get
		Set
			' String.Equals is ordinal and case-sensitive, so a value differing only in letter
			' case counts as a change and raises both events.
			If (String.Equals(Me._LogDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._LogDateTime = value
				Me.SendPropertyChanged("LogDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LogIP", DbType:="NVarChar(250)")>  _
	Public Property LogIP() As String
		Get
			Return Me._LogIP
		End Get
		Set
			If (String.Equals(Me._LogIP, value) = false) Then
				Me.SendPropertyChanging
				Me._LogIP = value
				Me.SendPropertyChanged("LogIP")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter does not check length; this column allows 2500 characters, ten times the 250 of
	''' the other text columns.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LogUser", DbType:="NVarChar(2500)")>  _
	Public Property LogUser() As String
		Get
			Return Me._LogUser
		End Get
		Set
			If (String.Equals(Me._LogUser, value) = false) Then
				Me.SendPropertyChanging
				Me._LogUser = value
				Me.SendPropertyChanged("LogUser")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserType", DbType:="NVarChar(250)")>  _
	Public Property UserType() As String
		Get
			Return Me._UserType
		End Get
		Set
			If (String.Equals(Me._UserType, value) = false) Then
				Me.SendPropertyChanging
				Me._UserType = value
				Me.SendPropertyChanged("UserType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TableInfo", DbType:="NVarChar(250)")>  _
	Public Property TableInfo() As String
		Get
			Return Me._TableInfo
		End Get
		Set
			If (String.Equals(Me._TableInfo, value) = false) Then
				Me.SendPropertyChanging
				Me._TableInfo = value
				Me.SendPropertyChanged("TableInfo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDTechBookPageingTemplate_ProjectNIDTechBookLog", Storage:="_ProjectNIDTechBookPageingTemplate1", ThisKey:="ProjectNIDTechBookPageingTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNIDTechBookPageingTemplate1() As ProjectNIDTechBookPageingTemplate
		Get
			Return Me._ProjectNIDTechBookPageingTemplate1.Entity
		End Get
		Set
			Dim previousValue As ProjectNIDTechBookPageingTemplate = Me._ProjectNIDTechBookPageingTemplate1.Entity
			' Proceeds when the template differs or the reference was never loaded or assigned, so
			' the first assignment always runs.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNIDTechBookPageingTemplate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The old template is unlinked before its collection drops this log, so this
					' object no longer refers to it during the removal.
					Me._ProjectNIDTechBookPageingTemplate1.Entity = Nothing
					previousValue.ProjectNIDTechBookLogs.Remove(Me)
				End If
				Me._ProjectNIDTechBookPageingTemplate1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ProjectNIDTechBookLogs.Add(Me)
					' The key field is set directly from the template's ID because the guarded key
					' setter would throw now that the reference holds a value; a template with ID
					' 12 sets the key to 12.
					Me._ProjectNIDTechBookPageingTemplate = value.ID
				Else
					' Assigning Nothing clears the key as well, leaving the log with no template.
					Me._ProjectNIDTechBookPageingTemplate = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNIDTechBookPageingTemplate1")
			End If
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
		' Raises PropertyChanged only when a handler is attached, after the new value has been
		' stored.
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
