' Maps rows of the dbo.GasPackage table to objects through LINQ to SQL attributes, and is compiled
' with Option Strict only when CONFIG is not "Debug". Each scalar property raises PropertyChanging
' before and PropertyChanged after a real change, so a DataContext can track edits. Foreign-key
' scalars (BI_City, MemberCore, MW_GasDistanseType) refuse changes once their matching EntityRef
' is loaded or assigned. Reference setters keep both sides in step: they move this object between
' the parents' GasPackages collections and copy the parent ID into the key field. The child
' collections call the attach/detach handlers, which point each child's GasPackage1 back here.
#If CONFIG <> "Debug" Then
Option Strict On
#End If

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Each property's Storage names the backing field, so LINQ to SQL fills the fields directly when
''' it loads a row and skips the setters.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasPackage")>  _
Public Class GasPackage
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every changing notification,
	''' because SendPropertyChanging never reports which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Decimal(36,0) identity column; the database supplies the value on insert, so it stays zero
	''' on a new object until SubmitChanges runs.
	''' </summary>
	Private _ID As Decimal
	
	Private _PackageDateTime As Date
	
	Private _TotalValue As Integer
	
	Private _PackageNo As Decimal
	
	Private _MW_Validation As Nullable(Of Short)
	
	Private _Totalcount As Integer
	
	''' <summary>
	''' Raw foreign key for the MemberCore association; it must match _MemberCore1's entity once
	''' that reference is set.
	''' </summary>
	Private _MemberCore As Nullable(Of Decimal)
	
	Private _Modifier As Nullable(Of Integer)
	
	''' <summary>
	''' NChar(10) is a fixed-length column, so shorter values come back padded with spaces after a
	''' round trip through the database.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As Integer
	
	Private _CreatedDate As String
	
	Private _RefDate As String
	
	Private _BI_City As Nullable(Of Integer)
	
	Private _MW_GasPackageMemberCoreType As Nullable(Of Short)
	
	Private _Beta As Double
	
	Private _Alpha As Nullable(Of Double)
	
	Private _ReducingScore As Nullable(Of Double)
	
	Private _MW_GasDistanseType As Nullable(Of Short)
	
	Private _Delta As Double
	
	Private _GasCourse As Nullable(Of Integer)
	
	Private _IsTwoPound As Nullable(Of Boolean)
	
	Private _RefComment As String
	
	''' <summary>
	''' Child rows whose GasPackage column equals this ID; the collection is created in the
	''' constructor and is never replaced.
	''' </summary>
	Private _GasModulePackages As EntitySet(Of GasModulePackage)
	
	Private _GasPackageRefHistories As EntitySet(Of GasPackageRefHistory)
	
	''' <summary>
	''' The "1" suffix separates the association reference from the BI_City key property of the same
	''' base name.
	''' </summary>
	Private _BI_City1 As EntityRef(Of BI_City)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	Private _MW_GasDistanseType1 As EntityRef(Of MW_GasDistanseType)
	
    Public Sub New()
        MyBase.New()
        ' The EntitySet calls these delegates whenever an item is added or removed, including
        ' through Assign, so the child's back-reference follows the collection.
        Me._GasModulePackages = New EntitySet(Of GasModulePackage)(AddressOf Me.attach_GasModulePackages, AddressOf Me.detach_GasModulePackages)
        Me._GasPackageRefHistories = New EntitySet(Of GasPackageRefHistory)(AddressOf Me.attach_GasPackageRefHistories, AddressOf Me.detach_GasPackageRefHistories)
        ' A new EntityRef starts empty, with HasLoadedOrAssignedValue False; the foreign-key
        ' setters rely on that flag.
        Me._BI_City1 = New EntityRef(Of BI_City)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
        Me._MW_GasDistanseType1 = New EntityRef(Of MW_GasDistanseType)
    End Sub
	
	''' <summary>
	''' AutoSync.OnInsert reads the generated identity back into _ID after an insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Skipping equal values keeps the change tracker from marking the entity dirty when
			' nothing differs.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PackageDateTime", DbType:="DateTime NOT NULL")>  _
	Public Property PackageDateTime() As Date
		Get
			Return Me._PackageDateTime
		End Get
		Set
			If ((Me._PackageDateTime = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._PackageDateTime = value
				Me.SendPropertyChanged("PackageDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalValue", DbType:="Int NOT NULL")>  _
	Public Property TotalValue() As Integer
		Get
			Return Me._TotalValue
		End Get
		Set
			If ((Me._TotalValue = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._TotalValue = value
				Me.SendPropertyChanged("TotalValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PackageNo", DbType:="Decimal(18,0) NOT NULL")>  _
	Public Property PackageNo() As Decimal
		Get
			Return Me._PackageNo
		End Get
		Set
			If ((Me._PackageNo = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._PackageNo = value
				Me.SendPropertyChanged("PackageNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			' Nullable.Equals treats two Nothing values as equal and Nothing versus a value as
			' unequal; a plain = would return Nothing rather than False when either side is
			' Nothing.
			If (Me._MW_Validation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Totalcount", DbType:="Int NOT NULL")>  _
	Public Property Totalcount() As Integer
		Get
			Return Me._Totalcount
		End Get
		Set
			If ((Me._Totalcount = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Totalcount = value
				Me.SendPropertyChanged("Totalcount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				' Once the related MemberCore object is loaded or assigned, the key can change
				' only through MemberCore1; for example, after MemberCore1 = m, setting MemberCore
				' = 5 throws here and leaves the field untouched.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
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
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so a
			' space-padded value read back from NChar(10) counts as different from the unpadded
			' text.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int NOT NULL")>  _
	Public Property Creator() As Integer
		Get
			Return Me._Creator
		End Get
		Set
			If ((Me._Creator = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull False maps to a NOT NULL column, so Nothing left here fails when the row is
	''' submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefDate", DbType:="NChar(10)")>  _
	Public Property RefDate() As String
		Get
			Return Me._RefDate
		End Get
		Set
			If (String.Equals(Me._RefDate, value) = false) Then
				Me.SendPropertyChanging
				Me._RefDate = value
				Me.SendPropertyChanged("RefDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
	Public Property BI_City() As Nullable(Of Integer)
		Get
			Return Me._BI_City
		End Get
		Set
			If (Me._BI_City.Equals(value) = false) Then
				' Same rule as MemberCore: after BI_City1 has a value, assign the key through
				' BI_City1 instead.
				If Me._BI_City1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasPackageMemberCoreType", DbType:="SmallInt")>  _
	Public Property MW_GasPackageMemberCoreType() As Nullable(Of Short)
		Get
			Return Me._MW_GasPackageMemberCoreType
		End Get
		Set
			If (Me._MW_GasPackageMemberCoreType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_GasPackageMemberCoreType = value
				Me.SendPropertyChanged("MW_GasPackageMemberCoreType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Beta", DbType:="Float NOT NULL")>  _
	Public Property Beta() As Double
		Get
			Return Me._Beta
		End Get
		Set
			' Double equality is exact, and NaN = NaN is False, so assigning NaN raises both
			' notifications every time.
			If ((Me._Beta = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Beta = value
				Me.SendPropertyChanged("Beta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Alpha", DbType:="Float")>  _
	Public Property Alpha() As Nullable(Of Double)
		Get
			Return Me._Alpha
		End Get
		Set
			If (Me._Alpha.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Alpha = value
				Me.SendPropertyChanged("Alpha")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReducingScore", DbType:="Float")>  _
	Public Property ReducingScore() As Nullable(Of Double)
		Get
			Return Me._ReducingScore
		End Get
		Set
			If (Me._ReducingScore.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ReducingScore = value
				Me.SendPropertyChanged("ReducingScore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasDistanseType", DbType:="SmallInt")>  _
	Public Property MW_GasDistanseType() As Nullable(Of Short)
		Get
			Return Me._MW_GasDistanseType
		End Get
		Set
			If (Me._MW_GasDistanseType.Equals(value) = false) Then
				' Same guard as the other keys; use MW_GasDistanseType1 once that reference is
				' set.
				If Me._MW_GasDistanseType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_GasDistanseType = value
				Me.SendPropertyChanged("MW_GasDistanseType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delta", DbType:="Float NOT NULL")>  _
	Public Property Delta() As Double
		Get
			Return Me._Delta
		End Get
		Set
			If ((Me._Delta = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Delta = value
				Me.SendPropertyChanged("Delta")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasCourse", DbType:="Int")>  _
	Public Property GasCourse() As Nullable(Of Integer)
		Get
			Return Me._GasCourse
		End Get
		Set
			If (Me._GasCourse.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._GasCourse = value
				Me.SendPropertyChanged("GasCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsTwoPound", DbType:="Bit")>  _
	Public Property IsTwoPound() As Nullable(Of Boolean)
		Get
			Return Me._IsTwoPound
		End Get
		Set
			If (Me._IsTwoPound.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsTwoPound = value
				Me.SendPropertyChanged("IsTwoPound")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefComment", DbType:="NVarChar(2500)")>  _
	Public Property RefComment() As String
		Get
			Return Me._RefComment
		End Get
		Set
			If (String.Equals(Me._RefComment, value) = false) Then
				Me.SendPropertyChanging
				Me._RefComment = value
				Me.SendPropertyChanged("RefComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasPackage_GasModulePackage", Storage:="_GasModulePackages", ThisKey:="ID", OtherKey:="GasPackage")>  _
	Public Property GasModulePackages() As EntitySet(Of GasModulePackage)
		Get
			Return Me._GasModulePackages
		End Get
		Set
			' Assign replaces the collection's contents, so removed items go through detach and
			' new ones through attach.
			Me._GasModulePackages.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasPackage_GasPackageRefHistory", Storage:="_GasPackageRefHistories", ThisKey:="ID", OtherKey:="GasPackage")>  _
	Public Property GasPackageRefHistories() As EntitySet(Of GasPackageRefHistory)
		Get
			Return Me._GasPackageRefHistories
		End Get
		Set
			Me._GasPackageRefHistories.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_GasPackage", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1() As BI_City
		Get
			Return Me._BI_City1.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City1.Entity
			' The second test lets the first assignment proceed even when it equals the current
			' entity; for example, setting Nothing on a fresh object still runs, clears _BI_City
			' and marks the reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before Remove so that, if the old parent's detach
					' handler sets this property back to Nothing, the nested call sees no change
					' and returns without recursing.
					Me._BI_City1.Entity = Nothing
					previousValue.GasPackages.Remove(Me)
				End If
				' The new entity is stored before Add for the same reason: a nested set from the
				' parent's attach handler then finds the value already in place.
				Me._BI_City1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasPackages.Add(Me)
					' The key is written to the field directly, because the BI_City setter would
					' throw now that the reference is assigned; no separate "BI_City" notification
					' is raised.
					Me._BI_City = value.ID
				Else
					' Clearing the reference also clears the foreign key, so the saved row gets
					' NULL in BI_City.
					Me._BI_City = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_City1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Follows the same steps as BI_City1, keeping _MemberCore equal to the referenced MemberCore's
	''' ID or Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_GasPackage", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.GasPackages.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasPackages.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Follows the same steps as BI_City1, with a Short key copied from the MW_GasDistanseType ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasDistanseType_GasPackage", Storage:="_MW_GasDistanseType1", ThisKey:="MW_GasDistanseType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_GasDistanseType1() As MW_GasDistanseType
		Get
			Return Me._MW_GasDistanseType1.Entity
		End Get
		Set
			Dim previousValue As MW_GasDistanseType = Me._MW_GasDistanseType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_GasDistanseType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_GasDistanseType1.Entity = Nothing
					previousValue.GasPackages.Remove(Me)
				End If
				Me._MW_GasDistanseType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasPackages.Add(Me)
					Me._MW_GasDistanseType = value.ID
				Else
					Me._MW_GasDistanseType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_GasDistanseType1")
			End If
		End Set
	End Property
	
    ''' <summary>
    ''' LINQ to SQL subscribes to this event to snapshot the entity's original values before its
    ''' first change.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before any field is written, so a tracker still sees the old values.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, GasPackage.emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		' Unlike the changing event, each call allocates new args carrying the changed property's
		' name.
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
	
	''' <summary>
	''' Called by _GasModulePackages on Add; setting the child's GasPackage1 lets that child record
	''' this package as its parent.
	''' </summary>
	Private Sub attach_GasModulePackages(ByVal entity As GasModulePackage)
		Me.SendPropertyChanging
		entity.GasPackage1 = Me
	End Sub
	
	''' <summary>
	''' Called on Remove; setting GasPackage1 to Nothing detaches the child from this package.
	''' </summary>
	Private Sub detach_GasModulePackages(ByVal entity As GasModulePackage)
		Me.SendPropertyChanging
		entity.GasPackage1 = Nothing
	End Sub
	
	''' <summary>
	''' Same attach pattern for reference-history rows added to _GasPackageRefHistories.
	''' </summary>
	Private Sub attach_GasPackageRefHistories(ByVal entity As GasPackageRefHistory)
		Me.SendPropertyChanging
		entity.GasPackage1 = Me
	End Sub
	
	''' <summary>
	''' Same detach pattern for reference-history rows removed from the collection.
	''' </summary>
	Private Sub detach_GasPackageRefHistories(ByVal entity As GasPackageRefHistory)
		Me.SendPropertyChanging
		entity.GasPackage1 = Nothing
	End Sub
End Class
