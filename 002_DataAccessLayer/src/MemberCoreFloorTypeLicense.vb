' Maps one row of dbo.MemberCoreFloorTypeLicense onto a LINQ to SQL entity that links one
' MemberCore to one MW_FloorType. Each link is a nullable key column shadowed by an EntityRef.
' Writing the reference updates the key and the other object's MemberCoreFloorTypeLicenses
' collection together, and once the reference is loaded or assigned the raw key setter throws.
' Every property change raises a changing event before the store and a changed event after it, so
' a DataContext can track edits.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MemberCoreFloorTypeLicense")> _
Public Class MemberCoreFloorTypeLicense
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared by every instance and raised before each change; the empty name does not identify the
    ''' property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' A Decimal(36,0) IDENTITY key that the database assigns. AutoSync.OnInsert copies it back
    ''' after insert, so it stays 0 on a new object until then.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' A Decimal to match the MemberCore.ID it is copied from; Nothing means no member is linked.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _MW_FloorType As System.Nullable(Of Short)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Dates are text in NChar(10), so SQL Server pads shorter values with spaces on storage.
    ''' </summary>
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _MW_FloorType1 As EntityRef(Of MW_FloorType)
    
    ''' <summary>
    ''' The EntityRef behind MemberCore1; while it is empty, MemberCore can be set freely.
    ''' </summary>
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(value As Decimal)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnMemberCoreChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnMemberCoreChanged()
    End Sub
    Partial Private Sub OnMW_FloorTypeChanging(value As System.Nullable(Of Short))
    End Sub
    Partial Private Sub OnMW_FloorTypeChanged()
    End Sub
    Partial Private Sub OnModifierChanging(value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnModifierChanged()
    End Sub
    Partial Private Sub OnModifiedDateChanging(value As String)
    End Sub
    Partial Private Sub OnModifiedDateChanged()
    End Sub
    Partial Private Sub OnCreatorChanging(value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnCreatorChanged()
    End Sub
    Partial Private Sub OnCreatedDateChanging(value As String)
    End Sub
    Partial Private Sub OnCreatedDateChanged()
    End Sub
    
    #End Region
	
	Public Sub New()
		MyBase.New
		' Resets both references to an empty state with no loaded or assigned value, which leaves
		' both key setters usable.
		Me._MW_FloorType1 = Nothing
		Me._MemberCore1 = Nothing
		Me.OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Equal values are ignored, so no event is raised. Otherwise the order is the partial
			' hook, the changing event, the store, the changed event, then the partial hook.
			If ((Me._ID = value)  _
						= false) Then
				Me.OnIDChanging(value)
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				' Once MemberCore1 is loaded or assigned, this throws
				' ForeignKeyReferenceAlreadyHasValueException, so change the link through
				' MemberCore1 instead.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMemberCoreChanging(value)
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
				Me.OnMemberCoreChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_FloorType", DbType:="SmallInt")>  _
	Public Property MW_FloorType() As System.Nullable(Of Short)
		Get
			Return Me._MW_FloorType
		End Get
		Set
			If (Me._MW_FloorType.Equals(value) = false) Then
				' The same lock applies here, tied to MW_FloorType1.
				If Me._MW_FloorType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_FloorTypeChanging(value)
				Me.SendPropertyChanging
				Me._MW_FloorType = value
				Me.SendPropertyChanged("MW_FloorType")
				Me.OnMW_FloorTypeChanged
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
				Me.OnModifierChanging(value)
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
				Me.OnModifierChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			' String.Equals is ordinal, so a value that differs only in case or padding still
			' counts as a change.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.OnModifiedDateChanging(value)
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
				Me.OnModifiedDateChanged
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
				Me.OnCreatorChanging(value)
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
				Me.OnCreatorChanged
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
				Me.OnCreatedDateChanging(value)
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
				Me.OnCreatedDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_FloorType_MemberCoreFloorTypeLicense", Storage:="_MW_FloorType1", ThisKey:="MW_FloorType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_FloorType1() As MW_FloorType
		Get
			Return Me._MW_FloorType1.Entity
		End Get
		Set
			Dim previousValue As MW_FloorType = Me._MW_FloorType1.Entity
			' Runs when the object differs, or when the reference was never loaded or assigned, so
			' a first assignment of Nothing still takes effect.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_FloorType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before the old floor type's collection drops this
					' row, so it no longer points there during the removal.
					Me._MW_FloorType1.Entity = Nothing
					previousValue.MemberCoreFloorTypeLicenses.Remove(Me)
				End If
				Me._MW_FloorType1.Entity = value
				If (Not (value) Is Nothing) Then
					' The new floor type's collection gains this row, and its ID is written to the
					' key field directly, bypassing the key setter's lock; for example, ID 2 gives
					' _MW_FloorType 2.
					value.MemberCoreFloorTypeLicenses.Add(Me)
					Me._MW_FloorType = value.ID
				Else
					' With no floor type, the key becomes an empty Nullable, which is stored as
					' NULL.
					Me._MW_FloorType = New System.Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_FloorType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreFloorTypeLicense", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			' The same rule as MW_FloorType1: an equal object is skipped only if the reference was
			' already loaded or assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreFloorTypeLicenses.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If (Not (value) Is Nothing) Then
					value.MemberCoreFloorTypeLicenses.Add(Me)
					' This copies the member's Decimal ID into the key; for example, 1001 gives
					' _MemberCore 1001.
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = New System.Nullable(Of Decimal)()
				End If
				' Only MemberCore1 is reported changed, although the MemberCore key may have moved
				' as well.
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(propertyName As [String])
		' Each call makes new arguments carrying the name of the property that changed.
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
End Class
