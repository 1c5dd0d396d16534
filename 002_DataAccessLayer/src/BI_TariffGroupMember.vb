' Maps one row of the dbo.BI_TariffGroupMember table onto a LINQ to SQL entity that reports each
' change through INotifyPropertyChanging and INotifyPropertyChanged, so a DataContext can track
' it. Plain column properties store their value directly. Each of the three nullable SmallInt key
' columns is paired with an EntityRef, and the reference setter keeps three things in step: the
' key, the referenced object and that object's BI_TariffGroupMembers collection. Two EntitySet
' collections hold child rows, and their attach and detach callbacks point each child's
' BI_TariffGroupMember1 back at this row. Once a reference is loaded or assigned, its raw key
' property throws on change, so from then on the key can only be changed through the reference
' property.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.BI_TariffGroupMember")> _
Public Class BI_TariffGroupMember
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance is raised before every change. The empty property name does not say
    ''' which property is changing, and sharing the instance avoids an allocation on each set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' The database assigns this through IDENTITY, and AutoSync.OnInsert copies it back after
    ''' insert. A new object therefore holds 0 here until it is submitted.
    ''' </summary>
    Private _ID As Integer
    
    ''' <summary>
    ''' The raw key for the MW_TariffGroupProjectType1 reference. Its own setter and the reference
    ''' setter both write it, but the reference setter bypasses the property and its events.
    ''' </summary>
    Private _MW_TariffGroupProjectType As System.Nullable(Of Short)
    
    Private _Description As String
    
    ''' <summary>
    ''' Dates are held as free text in NVarChar(250) columns, and nothing in this class parses or
    ''' checks their format.
    ''' </summary>
    Private _FromDate As String
    
    Private _EndDate As String
    
    Private _TariffYear As String
    
    Private _MW_TariffGroupLicType As System.Nullable(Of Short)
    
    Private _MW_MemberCoreType As System.Nullable(Of Short)
    
    ''' <summary>
    ''' A nullable integer column with no range or sign check here; Nothing is stored as NULL.
    ''' </summary>
    Private _PriceValue As System.Nullable(Of Integer)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Maps to an NChar(10) column. It is fixed length, so SQL Server pads shorter values with
    ''' spaces, and a value read back can differ from the one that was set.
    ''' </summary>
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    ''' <summary>
    ''' Child rows whose BI_TariffGroupMember column equals this row's ID; the constructor fills
    ''' both sets and they are never replaced.
    ''' </summary>
    Private _MemberProfileSanadDetails As EntitySet(Of MemberProfileSanadDetail)
    
    Private _MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)
    
    ''' <summary>
    ''' Holds the referenced object itself. The suffix 1 tells it apart from the raw key field of
    ''' the same base name.
    ''' </summary>
    Private _MW_MemberCoreType1 As EntityRef(Of MW_MemberCoreType)
    
    Private _MW_TariffGroupLicType1 As EntityRef(Of MW_TariffGroupLicType)
    
    Private _MW_TariffGroupProjectType1 As EntityRef(Of MW_TariffGroupProjectType)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(value As Integer)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnMW_TariffGroupProjectTypeChanging(value As System.Nullable(Of Short))
    End Sub
    Partial Private Sub OnMW_TariffGroupProjectTypeChanged()
    End Sub
    Partial Private Sub OnDescriptionChanging(value As String)
    End Sub
    Partial Private Sub OnDescriptionChanged()
    End Sub
    Partial Private Sub OnFromDateChanging(value As String)
    End Sub
    Partial Private Sub OnFromDateChanged()
    End Sub
    Partial Private Sub OnEndDateChanging(value As String)
    End Sub
    Partial Private Sub OnEndDateChanged()
    End Sub
    Partial Private Sub OnTariffYearChanging(value As String)
    End Sub
    Partial Private Sub OnTariffYearChanged()
    End Sub
    Partial Private Sub OnMW_TariffGroupLicTypeChanging(value As System.Nullable(Of Short))
    End Sub
    Partial Private Sub OnMW_TariffGroupLicTypeChanged()
    End Sub
    Partial Private Sub OnMW_MemberCoreTypeChanging(value As System.Nullable(Of Short))
    End Sub
    Partial Private Sub OnMW_MemberCoreTypeChanged()
    End Sub
    Partial Private Sub OnPriceValueChanging(value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnPriceValueChanged()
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
		' Each set is built with attach and detach callbacks, so adding or removing a child
		' through the collection also rewrites that child's back reference, and the two sides
		' never disagree.
		Me._MemberProfileSanadDetails = New EntitySet(Of MemberProfileSanadDetail)(AddressOf Me.attach_MemberProfileSanadDetails, AddressOf Me.detach_MemberProfileSanadDetails)
		Me._MemberCoreActivitySanads = New EntitySet(Of MemberCoreActivitySanad)(AddressOf Me.attach_MemberCoreActivitySanads, AddressOf Me.detach_MemberCoreActivitySanads)
		' Assigning Nothing resets the EntityRef structure to an empty state that has no loaded or
		' assigned value, so the key setters stay free to change keys until a reference is set.
		Me._MW_MemberCoreType1 = Nothing
		Me._MW_TariffGroupLicType1 = Nothing
		Me._MW_TariffGroupProjectType1 = Nothing
		' Runs last, so any partial OnCreated sees the collections and references already
		' initialised.
		Me.OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' The setter acts only when the value differs, so assigning the same value raises no
			' events. The order is fixed for every setter: the partial Changing hook, the changing
			' event, the store, the changed event, then the partial Changed hook. The tracker has
			' to see the changing event before the store so it can keep the original value.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TariffGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_TariffGroupProjectType() As System.Nullable(Of Short)
		Get
			Return Me._MW_TariffGroupProjectType
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against 5 as
			' different, so clearing a set key counts as a change.
			If (Me._MW_TariffGroupProjectType.Equals(value) = false) Then
				' Once the related MW_TariffGroupProjectType object is loaded or assigned, the key
				' cannot move on its own. Change it through MW_TariffGroupProjectType1, which
				' rewrites this field itself.
				If Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_TariffGroupProjectTypeChanging(value)
				Me.SendPropertyChanging
				Me._MW_TariffGroupProjectType = value
				Me.SendPropertyChanged("MW_TariffGroupProjectType")
				Me.OnMW_TariffGroupProjectTypeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column is NOT NULL with a limit of 250 characters, and the setter checks neither the
	''' length nor Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' String.Equals on two strings is ordinal and case sensitive, so changing only the
			' letter case still counts as a change and raises events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.OnDescriptionChanging(value)
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
				Me.OnDescriptionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromDate", DbType:="NVarChar(250)")>  _
	Public Property FromDate() As String
		Get
			Return Me._FromDate
		End Get
		Set
			If (String.Equals(Me._FromDate, value) = false) Then
				Me.OnFromDateChanging(value)
				Me.SendPropertyChanging
				Me._FromDate = value
				Me.SendPropertyChanged("FromDate")
				Me.OnFromDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NVarChar(250)")>  _
	Public Property EndDate() As String
		Get
			Return Me._EndDate
		End Get
		Set
			If (String.Equals(Me._EndDate, value) = false) Then
				Me.OnEndDateChanging(value)
				Me.SendPropertyChanging
				Me._EndDate = value
				Me.SendPropertyChanged("EndDate")
				Me.OnEndDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TariffYear", DbType:="NVarChar(250)")>  _
	Public Property TariffYear() As String
		Get
			Return Me._TariffYear
		End Get
		Set
			If (String.Equals(Me._TariffYear, value) = false) Then
				Me.OnTariffYearChanging(value)
				Me.SendPropertyChanging
				Me._TariffYear = value
				Me.SendPropertyChanged("TariffYear")
				Me.OnTariffYearChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TariffGroupLicType", DbType:="SmallInt")>  _
	Public Property MW_TariffGroupLicType() As System.Nullable(Of Short)
		Get
			Return Me._MW_TariffGroupLicType
		End Get
		Set
			' The same lock as on MW_TariffGroupProjectType applies here, keyed to the
			' MW_TariffGroupLicType1 reference.
			If (Me._MW_TariffGroupLicType.Equals(value) = false) Then
				If Me._MW_TariffGroupLicType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_TariffGroupLicTypeChanging(value)
				Me.SendPropertyChanging
				Me._MW_TariffGroupLicType = value
				Me.SendPropertyChanged("MW_TariffGroupLicType")
				Me.OnMW_TariffGroupLicTypeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreType", DbType:="SmallInt")>  _
	Public Property MW_MemberCoreType() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCoreType
		End Get
		Set
			' The same lock applies here, keyed to MW_MemberCoreType1. Set this key before the
			' reference is touched, or set the reference instead.
			If (Me._MW_MemberCoreType.Equals(value) = false) Then
				If Me._MW_MemberCoreType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnMW_MemberCoreTypeChanging(value)
				Me.SendPropertyChanging
				Me._MW_MemberCoreType = value
				Me.SendPropertyChanged("MW_MemberCoreType")
				Me.OnMW_MemberCoreTypeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PriceValue", DbType:="Int")>  _
	Public Property PriceValue() As System.Nullable(Of Integer)
		Get
			Return Me._PriceValue
		End Get
		Set
			' The price is a plain nullable integer. It has no related object, so no lock applies,
			' and any value, including negatives, is stored.
			If (Me._PriceValue.Equals(value) = false) Then
				Me.OnPriceValueChanging(value)
				Me.SendPropertyChanging
				Me._PriceValue = value
				Me.SendPropertyChanged("PriceValue")
				Me.OnPriceValueChanged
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
	
	''' <summary>
	''' The join condition is that this row's ID equals the child's BI_TariffGroupMember column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TariffGroupMember_MemberProfileSanadDetail", Storage:="_MemberProfileSanadDetails", ThisKey:="ID", OtherKey:="BI_TariffGroupMember")>  _
	Public Property MemberProfileSanadDetails() As EntitySet(Of MemberProfileSanadDetail)
		Get
			Return Me._MemberProfileSanadDetails
		End Get
		Set
			' Assign replaces the contents of the existing set rather than the set object, so
			' removed and added children go through the detach and attach callbacks.
			Me._MemberProfileSanadDetails.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TariffGroupMember_MemberCoreActivitySanad", Storage:="_MemberCoreActivitySanads", ThisKey:="ID", OtherKey:="BI_TariffGroupMember")>  _
	Public Property MemberCoreActivitySanads() As EntitySet(Of MemberCoreActivitySanad)
		Get
			Return Me._MemberCoreActivitySanads
		End Get
		Set
			Me._MemberCoreActivitySanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' This is the foreign-key side of the join: the MW_MemberCoreType column matches
	''' MW_MemberCoreType.ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreType_BI_TariffGroupMember", Storage:="_MW_MemberCoreType1", ThisKey:="MW_MemberCoreType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCoreType1() As MW_MemberCoreType
		Get
			Return Me._MW_MemberCoreType1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCoreType = Me._MW_MemberCoreType1.Entity
			' The setter proceeds when the object differs, or when the reference has never been
			' loaded or assigned. That way, assigning Nothing to a fresh entity still marks the
			' reference as assigned and clears the key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCoreType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before the old parent's collection is updated, so
					' that during the removal this row no longer points at the old parent.
					Me._MW_MemberCoreType1.Entity = Nothing
					previousValue.BI_TariffGroupMembers.Remove(Me)
				End If
				Me._MW_MemberCoreType1.Entity = value
				If (Not (value) Is Nothing) Then
					' The new parent's collection gains this row, and then its ID is copied into
					' the key field directly; for example, value.ID 3 gives _MW_MemberCoreType 3.
					' The key property is bypassed because it would throw now that the reference
					' is assigned.
					value.BI_TariffGroupMembers.Add(Me)
					Me._MW_MemberCoreType = value.ID
				Else
					' A Nothing reference leaves the key as an empty Nullable, which is stored as
					' NULL.
					Me._MW_MemberCoreType = New System.Nullable(Of Short)()
				End If
				' Only the reference's name is reported. No changed event names MW_MemberCoreType,
				' even though its value may have changed.
				Me.SendPropertyChanged("MW_MemberCoreType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupLicType_BI_TariffGroupMember", Storage:="_MW_TariffGroupLicType1", ThisKey:="MW_TariffGroupLicType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_TariffGroupLicType1() As MW_TariffGroupLicType
		Get
			Return Me._MW_TariffGroupLicType1.Entity
		End Get
		Set
			Dim previousValue As MW_TariffGroupLicType = Me._MW_TariffGroupLicType1.Entity
			' The same sync steps as MW_MemberCoreType1, applied to the license-type reference and
			' its key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_TariffGroupLicType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_TariffGroupLicType1.Entity = Nothing
					previousValue.BI_TariffGroupMembers.Remove(Me)
				End If
				Me._MW_TariffGroupLicType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_TariffGroupMembers.Add(Me)
					Me._MW_TariffGroupLicType = value.ID
				Else
					Me._MW_TariffGroupLicType = New System.Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_TariffGroupLicType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupProjectType_BI_TariffGroupMember", Storage:="_MW_TariffGroupProjectType1", ThisKey:="MW_TariffGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_TariffGroupProjectType1() As MW_TariffGroupProjectType
		Get
			Return Me._MW_TariffGroupProjectType1.Entity
		End Get
		Set
			Dim previousValue As MW_TariffGroupProjectType = Me._MW_TariffGroupProjectType1.Entity
			' The same sync steps again, for the project-type reference and its key
			' MW_TariffGroupProjectType.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_TariffGroupProjectType1.Entity = Nothing
					previousValue.BI_TariffGroupMembers.Remove(Me)
				End If
				Me._MW_TariffGroupProjectType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_TariffGroupMembers.Add(Me)
					Me._MW_TariffGroupProjectType = value.ID
				Else
					Me._MW_TariffGroupProjectType = New System.Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_TariffGroupProjectType1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Listeners cannot learn the property name from this event; they only learn that the
		' object is about to change.
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(propertyName As [String])
		' A new argument object is made for each call, carrying the specific property name.
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
	
	''' <summary>
	''' Called by _MemberProfileSanadDetails when a child is added. It raises this row's changing
	''' event and then points the child's BI_TariffGroupMember1 at this row.
	''' </summary>
	Private Sub attach_MemberProfileSanadDetails(entity As MemberProfileSanadDetail)
		Me.SendPropertyChanging
		entity.BI_TariffGroupMember1 = Me
	End Sub
	
	''' <summary>
	''' Called when a child leaves the set; it clears the child's reference to this row.
	''' </summary>
	Private Sub detach_MemberProfileSanadDetails(entity As MemberProfileSanadDetail)
		Me.SendPropertyChanging
		entity.BI_TariffGroupMember1 = Nothing
	End Sub
	
	''' <summary>
	''' Does the same as attach_MemberProfileSanadDetails, for the _MemberCoreActivitySanads
	''' collection.
	''' </summary>
	Private Sub attach_MemberCoreActivitySanads(entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.BI_TariffGroupMember1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivitySanads(entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.BI_TariffGroupMember1 = Nothing
	End Sub
End Class
