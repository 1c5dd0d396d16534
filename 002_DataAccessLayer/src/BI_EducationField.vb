' Maps the dbo.BI_EducationField table to an entity class for LINQ to SQL, with one property per
' column and four child collections linked through ID. Each column setter compares the new value
' with the stored one and, only when they differ, raises PropertyChanging before storing it and
' PropertyChanged after, so a DataContext can copy the original values before they are
' overwritten. The constructor must create the four EntitySet fields, each wired to a private
' attach/detach callback pair. Those callbacks keep the child's reference back to this entity in
' step with membership in the set.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_EducationField")>  _
Public Class BI_EducationField
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance and reused for every PropertyChanging raise, so no arguments object
	''' is allocated per change; the property name is always empty, so listeners learn only that
	''' some value on this entity is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing field for the SmallInt identity key, typed Short to match; it stays 0 on a new
	''' instance until the database assigns a value.
	''' </summary>
	Private _ID As Short
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _Exp As String
	
	Private _Extra As String
	
	Private _ExpLatin As String
	
	Private _MW_MemberCourse As System.Nullable(Of Integer)
	
	Private _MemberCoreProfileEducationLogs As EntitySet(Of MemberCoreProfileEducationLog)
	
	Private _MemberProfiles As EntitySet(Of MemberProfile)
	
	Private _MemberCoreEducationLogs As EntitySet(Of MemberCoreEducationLog)
	
	Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
	
	Public Sub New()
		MyBase.New
		' Each set gets the callbacks that run when an item is added or removed, so a child's
		' back-reference is updated whenever the collection changes rather than only when the
		' child is edited directly.
		Me._MemberCoreProfileEducationLogs = New EntitySet(Of MemberCoreProfileEducationLog)(AddressOf Me.attach_MemberCoreProfileEducationLogs, AddressOf Me.detach_MemberCoreProfileEducationLogs)
		Me._MemberProfiles = New EntitySet(Of MemberProfile)(AddressOf Me.attach_MemberProfiles, AddressOf Me.detach_MemberProfiles)
		Me._MemberCoreEducationLogs = New EntitySet(Of MemberCoreEducationLog)(AddressOf Me.attach_MemberCoreEducationLogs, AddressOf Me.detach_MemberCoreEducationLogs)
		Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
	End Sub
	
	''' <summary>
	''' IsDbGenerated with AutoSync.OnInsert means the server creates the key on insert and LINQ to
	''' SQL writes it back into _ID afterwards.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Same-value writes are ignored: setting ID to 7 when it is already 7 raises no events
			' and marks nothing as changed.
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
			' The shared String.Equals accepts Nothing on either side, but Nothing and "" count as
			' different, so replacing Nothing with "" still raises both events.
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
			' Nullable.Equals treats two Nothing values as equal and Nothing versus 0 as
			' different, so clearing a stored 0 to Nothing is reported as a change.
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The column is NChar(10), a fixed-length type, so text shorter than ten characters is read
	''' back space-padded, and a later String.Equals against the unpadded text reports a change.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Exp", DbType:="NVarChar(250)")>  _
	Public Property Exp() As String
		Get
			Return Me._Exp
		End Get
		Set
			If (String.Equals(Me._Exp, value) = false) Then
				Me.SendPropertyChanging
				Me._Exp = value
				Me.SendPropertyChanged("Exp")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Extra", DbType:="NVarChar(250)")>  _
	Public Property Extra() As String
		Get
			Return Me._Extra
		End Get
		Set
			If (String.Equals(Me._Extra, value) = false) Then
				Me.SendPropertyChanging
				Me._Extra = value
				Me.SendPropertyChanged("Extra")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpLatin", DbType:="NVarChar(50)")>  _
	Public Property ExpLatin() As String
		Get
			Return Me._ExpLatin
		End Get
		Set
			If (String.Equals(Me._ExpLatin, value) = false) Then
				Me.SendPropertyChanging
				Me._ExpLatin = value
				Me.SendPropertyChanged("ExpLatin")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="Int")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Integer)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links this row's ID to each MemberCoreProfileEducationLog whose BI_EducationFieldsecond
	''' holds the same value; the set is filled from the database on first access unless it was
	''' loaded or assigned earlier.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationField_MemberCoreProfileEducationLog", Storage:="_MemberCoreProfileEducationLogs", ThisKey:="ID", OtherKey:="BI_EducationFieldsecond")>  _
	Public Property MemberCoreProfileEducationLogs() As EntitySet(Of MemberCoreProfileEducationLog)
		Get
			Return Me._MemberCoreProfileEducationLogs
		End Get
		Set
			' Assign replaces the contents of the existing set instead of swapping the instance,
			' so the attach/detach callbacks stay wired and each item removed or added passes
			' through them.
			Me._MemberCoreProfileEducationLogs.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Children are matched on their BI_EducationField column, while the attach callback sets their
	''' BI_EducationField1 reference.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationField_MemberProfile", Storage:="_MemberProfiles", ThisKey:="ID", OtherKey:="BI_EducationField")>  _
	Public Property MemberProfiles() As EntitySet(Of MemberProfile)
		Get
			Return Me._MemberProfiles
		End Get
		Set
			Me._MemberProfiles.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationField_MemberCoreEducationLog", Storage:="_MemberCoreEducationLogs", ThisKey:="ID", OtherKey:="BI_EducationField")>  _
	Public Property MemberCoreEducationLogs() As EntitySet(Of MemberCoreEducationLog)
		Get
			Return Me._MemberCoreEducationLogs
		End Get
		Set
			Me._MemberCoreEducationLogs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationField_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="BI_EducationField")>  _
	Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
		Get
			Return Me._MemberCoreInfos
		End Get
		Set
			Me._MemberCoreInfos.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so a derived class can extend notification; every setter and every attach/detach
	''' callback goes through these two methods.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
	
	''' <summary>
	''' Raising PropertyChanging first marks this entity as changing before the child's reference
	''' moves; assigning the reference keeps the child side in step with this set.
	''' </summary>
	Private Sub attach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
		Me.SendPropertyChanging
		entity.BI_EducationField = Me
	End Sub
	
	''' <summary>
	''' Clearing the child's reference on removal leaves it without a parent; this does not delete
	''' the child's row.
	''' </summary>
	Private Sub detach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
		Me.SendPropertyChanging
		entity.BI_EducationField = Nothing
	End Sub
	
	''' <summary>
	''' Sets the MemberProfile's BI_EducationField1 reference to this entity when the profile is
	''' added to MemberProfiles.
	''' </summary>
	Private Sub attach_MemberProfiles(ByVal entity As MemberProfile)
		Me.SendPropertyChanging
		entity.BI_EducationField1 = Me
	End Sub
	
	''' <summary>
	''' Clears that reference to Nothing when the profile is removed from the set.
	''' </summary>
	Private Sub detach_MemberProfiles(ByVal entity As MemberProfile)
		Me.SendPropertyChanging
		entity.BI_EducationField1 = Nothing
	End Sub
	
	''' <summary>
	''' Same pattern for education logs, assigning through the child's BI_EducationField1 property.
	''' </summary>
	Private Sub attach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
		Me.SendPropertyChanging
		entity.BI_EducationField1 = Me
	End Sub
	
	''' <summary>
	''' Removing a log from the set sets its BI_EducationField1 to Nothing.
	''' </summary>
	Private Sub detach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
		Me.SendPropertyChanging
		entity.BI_EducationField1 = Nothing
	End Sub
	
	''' <summary>
	''' Adding a MemberCoreInfo to the set points its BI_EducationField1 at this entity.
	''' </summary>
	Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
		Me.SendPropertyChanging
		entity.BI_EducationField1 = Me
	End Sub
	
	''' <summary>
	''' Removing it sets that reference to Nothing, the last of the four detach callbacks wired in
	''' the constructor.
	''' </summary>
	Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
		Me.SendPropertyChanging
		entity.BI_EducationField1 = Nothing
	End Sub
End Class
