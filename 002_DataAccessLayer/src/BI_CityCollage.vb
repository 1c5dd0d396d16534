' Maps the dbo.BI_CityCollage and dbo.BI_CollageType tables as LINQ to SQL entities whose setters
' raise change notifications. A city collage owns a set of collage types, linked through
' BI_CollageType.BI_CityCollage. Both classes also own MemberCoreEducationLog rows, and
' BI_CollageType owns MemberCoreInfo rows. Each side of a link keeps the other in step: adding or
' removing a child in an EntitySet runs an attach or detach callback that sets the child's
' reference property. That reference setter then updates the foreign key and the parent's
' collection.
Option Strict On
Option Explicit On
Option Infer Off

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_CityCollage")>  _
Partial Public Class BI_CityCollage
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One instance is shared by every object of the class, so raising PropertyChanging allocates
	''' nothing; it carries no property name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' The database fills this identity value, and AutoSync.OnInsert copies it back into the object
	''' after an insert.
	''' </summary>
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	''' <summary>
	''' The EntitySet is created in the constructor with attach and detach callbacks, so adding a
	''' child here also points the child back at this row.
	''' </summary>
	Private _BI_CollageTypes As EntitySet(Of BI_CollageType)
	
	Private _MemberCoreEducationLogs As EntitySet(Of MemberCoreEducationLog)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
    End Sub
	Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
	Partial Private Sub OnCreated()
    End Sub
	#End Region
	
	''' <summary>
	''' The sets are built before OnCreated runs, so a partial OnCreated can already use the
	''' collections.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_CollageTypes = New EntitySet(Of BI_CollageType)(AddressOf Me.attach_BI_CollageTypes, AddressOf Me.detach_BI_CollageTypes)
		Me._MemberCoreEducationLogs = New EntitySet(Of MemberCoreEducationLog)(AddressOf Me.attach_MemberCoreEducationLogs, AddressOf Me.detach_MemberCoreEducationLogs)
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Events fire only when the value really differs; PropertyChanging is raised before
			' the field changes so listeners still see the old value.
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
			' The shared String.Equals accepts Nothing on either side, so writing Nothing over
			' Nothing raises no events.
			If (String.Equals(Me._Description, value) = false) Then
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
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ThisKey ID is matched against the BI_CityCollage column of BI_CollageType.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CityCollage_BI_CollageType", Storage:="_BI_CollageTypes", ThisKey:="ID", OtherKey:="BI_CityCollage")>  _
	Public Property BI_CollageTypes() As EntitySet(Of BI_CollageType)
		Get
			Return Me._BI_CollageTypes
		End Get
		Set
			' Assign replaces the contents of the existing set instead of swapping the field, so
			' the attach and detach callbacks stay wired.
			Me._BI_CollageTypes.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CityCollage_MemberCoreEducationLog", Storage:="_MemberCoreEducationLogs", ThisKey:="ID", OtherKey:="BI_CityCollage")>  _
	Public Property MemberCoreEducationLogs() As EntitySet(Of MemberCoreEducationLog)
		Get
			Return Me._MemberCoreEducationLogs
		End Get
		Set
			Me._MemberCoreEducationLogs.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A fresh PropertyChangedEventArgs is built per call because, unlike the changing notice, it
    ''' names the property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by the EntitySet when a collage type is added; the child's BI_CityCollage1 setter
    ''' then writes this ID into its foreign key.
    ''' </summary>
    Private Sub attach_BI_CollageTypes(ByVal entity As BI_CollageType)
        Me.SendPropertyChanging()
        entity.BI_CityCollage1 = Me
    End Sub

    ''' <summary>
    ''' Called when a collage type is removed; clearing the child's reference also sets its foreign
    ''' key to Nothing.
    ''' </summary>
    Private Sub detach_BI_CollageTypes(ByVal entity As BI_CollageType)
        Me.SendPropertyChanging()
        entity.BI_CityCollage1 = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern as the collage-type callbacks, applied to MemberCoreEducationLog children
    ''' through their BI_CityCollage1 reference.
    ''' </summary>
    Private Sub attach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
        Me.SendPropertyChanging()
        entity.BI_CityCollage1 = Me
    End Sub

	Private Sub detach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
        Me.SendPropertyChanging()
        entity.BI_CityCollage1 = Nothing
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_CollageType")>  _
Partial Public Class BI_CollageType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	''' <summary>
	''' This holds the raw foreign key, and _BI_CityCollage1 holds the matching object; the
	''' reference setter keeps the two equal.
	''' </summary>
	Private _BI_CityCollage As System.Nullable(Of Integer)
	
	Private _MemberCoreEducationLogs As EntitySet(Of MemberCoreEducationLog)
	
	Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
	
	Private _BI_CityCollage1 As EntityRef(Of BI_CityCollage)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
    End Sub
	Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
	Partial Private Sub OnCreated()
    End Sub
	#End Region
	
	''' <summary>
	''' The parent reference starts as an empty EntityRef, so HasLoadedOrAssignedValue is false
	''' until it is loaded or set.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MemberCoreEducationLogs = New EntitySet(Of MemberCoreEducationLog)(AddressOf Me.attach_MemberCoreEducationLogs, AddressOf Me.detach_MemberCoreEducationLogs)
		Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
		Me._BI_CityCollage1 = New EntityRef(Of BI_CityCollage)
		OnCreated
	End Sub
	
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
			If (String.Equals(Me._Description, value) = false) Then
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
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CityCollage", DbType:="Int")>  _
	Public Property BI_CityCollage() As System.Nullable(Of Integer)
		Get
			Return Me._BI_CityCollage
		End Get
		Set
			' The key can be edited directly only while the parent object is neither loaded nor
			' assigned; after that it must change through BI_CityCollage1, or LINQ to SQL throws.
			If (Me._BI_CityCollage.Equals(value) = false) Then
				If Me._BI_CityCollage1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_CityCollage = value
				Me.SendPropertyChanged("BI_CityCollage")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CollageType_MemberCoreEducationLog", Storage:="_MemberCoreEducationLogs", ThisKey:="ID", OtherKey:="BI_CollageType")>  _
	Public Property MemberCoreEducationLogs() As EntitySet(Of MemberCoreEducationLog)
		Get
			Return Me._MemberCoreEducationLogs
		End Get
		Set
			Me._MemberCoreEducationLogs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CollageType_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="BI_CollageType")>  _
	Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
		Get
			Return Me._MemberCoreInfos
		End Get
		Set
			Me._MemberCoreInfos.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' IsForeignKey marks this side as the one holding the key; ThisKey BI_CityCollage points at
	''' the parent's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CityCollage_BI_CollageType", Storage:="_BI_CityCollage1", ThisKey:="BI_CityCollage", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_CityCollage1() As BI_CityCollage
		Get
			Return Me._BI_CityCollage1.Entity
		End Get
		Set
			' The OrElse lets a first assignment of Nothing still run, marking the reference as
			' assigned even though the value matches.
			Dim previousValue As BI_CityCollage = Me._BI_CityCollage1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_CityCollage1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before Remove, so the parent's detach callback
					' re-enters this setter, finds Nothing equal to Nothing, and stops instead of
					' looping.
					Me._BI_CityCollage1.Entity = Nothing
					previousValue.BI_CollageTypes.Remove(Me)
				End If
				' Example: moving from a city with ID 3 to one with ID 7 removes this row from the
				' first set and adds it to the second. The Add's attach callback re-enters with an
				' equal value and does nothing; the key then becomes 7.
				Me._BI_CityCollage1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_CollageTypes.Add(Me)
					' The field is written directly because going through the BI_CityCollage
					' property would throw now that the reference is assigned.
					Me._BI_CityCollage = value.ID
				Else
					Me._BI_CityCollage = CType(Nothing, System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_CityCollage1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Adding an education log here sets that log's BI_CollageType1 reference, which in turn
    ''' updates its BI_CollageType key.
    ''' </summary>
    Private Sub attach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
        Me.SendPropertyChanging()
        entity.BI_CollageType1 = Me
    End Sub

	Private Sub detach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
        Me.SendPropertyChanging()
        entity.BI_CollageType1 = Nothing
    End Sub

	''' <summary>
	''' Same pattern for MemberCoreInfo children, whose key column is also BI_CollageType.
	''' </summary>
	Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging()
        entity.BI_CollageType1 = Me
    End Sub
	
	Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging()
        entity.BI_CollageType1 = Nothing
    End Sub
End Class
