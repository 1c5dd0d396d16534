' Maps one row of dbo.MemberCoreProjectGiftRegion as a LINQ to SQL entity that links a
' MemberCoreProjectGift row to a BI_EsRegion row. Every setter raises PropertyChanging before it
' writes and PropertyChanged after, and only when the value really changes, so a DataContext can
' track the edit. Each foreign key column shares its value with an association property. Setting
' the association writes the key and keeps the parent's MemberCoreProjectGiftRegions collection in
' step. Setting the key directly throws once the associated entity is loaded or assigned.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.MemberCoreProjectGiftRegion")> _
Public Class MemberCoreProjectGiftRegion
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every changing notification,
	''' so PropertyChanging never tells listeners which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Identity column: the database assigns it, and AutoSync.OnInsert copies the generated value
	''' back into this field after an insert.
	''' </summary>
	Private _ID As Decimal
	
	Private _MemberCoreProjectGift As System.Nullable(Of Decimal)
	
	Private _BI_EsRegion As System.Nullable(Of Integer)
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _BI_EsRegion1 As EntityRef(Of BI_EsRegion)
	
	Private _MemberCoreProjectGift1 As EntityRef(Of MemberCoreProjectGift)
	
    Public Sub New()
        MyBase.New
        ' EntityRef is a structure, so this is its default state, holding no entity and reporting
        ' HasLoadedOrAssignedValue as False until something is loaded or assigned.
        Me._BI_EsRegion1 = CType(Nothing, EntityRef(Of BI_EsRegion))
        Me._MemberCoreProjectGift1 = CType(Nothing, EntityRef(Of MemberCoreProjectGift))
    End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreProjectGift", DbType:="Decimal(36,0)")> _
	Public Property MemberCoreProjectGift() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreProjectGift
		End Get
		Set
			' Nullable Equals treats Nothing against Nothing as equal, so clearing an already
			' empty key raises no events.
			If (Me._MemberCoreProjectGift.Equals(value) = false) Then
				' Once MemberCoreProjectGift1 is loaded or assigned, the key may change only
				' through that association, so the key and the referenced entity cannot disagree.
				If Me._MemberCoreProjectGift1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreProjectGift = value
				Me.SendPropertyChanged("MemberCoreProjectGift")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EsRegion", DbType:="Int")> _
	Public Property BI_EsRegion() As System.Nullable(Of Integer)
		Get
			Return Me._BI_EsRegion
		End Get
		Set
			If (Me._BI_EsRegion.Equals(value) = false) Then
				If Me._BI_EsRegion1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_EsRegion = value
				Me.SendPropertyChanged("BI_EsRegion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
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
	
	''' <summary>
	''' NChar(10) is fixed length, so a value read back from the database is padded to 10
	''' characters. The ordinal String.Equals below then treats an unpadded string as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_MemberCoreProjectGiftRegion", Storage:="_BI_EsRegion1", ThisKey:="BI_EsRegion", OtherKey:="ID", IsForeignKey:=true)> _
	Public Property BI_EsRegion1() As BI_EsRegion
		Get
			Return Me._BI_EsRegion1.Entity
		End Get
		Set
			Dim previousValue As BI_EsRegion = Me._BI_EsRegion1.Entity
			' The block also runs when nothing has been loaded or assigned yet. Assigning Nothing
			' to a fresh instance therefore still marks the reference as assigned and clears the
			' key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_EsRegion1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before Remove. If the collection's handlers set
					' this property back, the nested call sees no change and returns instead of
					' recursing.
					Me._BI_EsRegion1.Entity = Nothing
					previousValue.MemberCoreProjectGiftRegions.Remove(Me)
				End If
				Me._BI_EsRegion1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreProjectGiftRegions.Add(Me)
					' The key comes from the parent, so a region whose ID is 7 leaves _BI_EsRegion
					' at 7. Writing the field skips the key setter's guard and its own events.
					Me._BI_EsRegion = value.ID
				Else
					Me._BI_EsRegion = CType(Nothing, Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_EsRegion1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CASCADE here is mapping metadata: deleting the gift is declared to delete its region rows.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreProjectGift_MemberCoreProjectGiftRegion", Storage:="_MemberCoreProjectGift1", ThisKey:="MemberCoreProjectGift", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")> _
	Public Property MemberCoreProjectGift1() As MemberCoreProjectGift
		Get
			Return Me._MemberCoreProjectGift1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreProjectGift = Me._MemberCoreProjectGift1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreProjectGift1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCoreProjectGift1.Entity = Nothing
					previousValue.MemberCoreProjectGiftRegions.Remove(Me)
				End If
				Me._MemberCoreProjectGift1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreProjectGiftRegions.Add(Me)
					' The parent's non-nullable Decimal ID widens into the nullable key field.
					Me._MemberCoreProjectGift = value.ID
				Else
					Me._MemberCoreProjectGift = CType(Nothing, Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreProjectGift1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Called before each field write so a change tracker can record original values. Nothing is
	''' raised when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing) = false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Builds a fresh argument per call carrying the property name, for example "BI_EsRegion1"
	''' after an association change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing) = false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
