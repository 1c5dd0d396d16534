' Maps one row of the dbo.OfficeBase table to an object for LINQ to SQL, with change notification
' on every mapped property. Scalar columns are stored in private fields. Each setter raises
' PropertyChanging before it writes a field and PropertyChanged after, so a change tracker
' listening to these events can capture state before the write. Child rows are held in EntitySet
' collections whose attach and detach callbacks point each child's OfficeBase1 at this object or
' clear it. The single parent reference to BI_OfficeBaseType is kept in step with the scalar
' BI_OfficeBaseType key by the BI_OfficeBaseType1 setter.
Option Strict On
Option Explicit On


Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


''' <summary>
''' Each Column attribute names a Storage field, so LINQ to SQL reads and writes these private
''' fields directly when loading rows, bypassing the setters and their events.
''' </summary>
<Table(Name:="dbo.OfficeBase")>  _
Public Class OfficeBase
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance is reused for every PropertyChanging event; its property name is empty,
	''' so listeners learn that this object is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	''' <summary>
	''' Raw foreign key value; it must agree with _BI_OfficeBaseType1, and the BI_OfficeBaseType1
	''' setter writes it directly rather than through the BI_OfficeBaseType property.
	''' </summary>
	Private _BI_OfficeBaseType As System.Nullable(Of Short)
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Perfix As String
	
	Private _ManagerOffice As String
	
	Private _AddressOfOffice As String
	
	Private _Tell As String
	
	Private _Mobile As String
	
	Private _MW_Validation As System.Nullable(Of Integer)
	
	Private _BI_ValidationComment As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _Lat As System.Nullable(Of Double)
	
	Private _Lon As System.Nullable(Of Double)
	
	Private _OfficeCode As System.Nullable(Of Integer)
	
	Private _PostCode As String
	
	''' <summary>
	''' Child collections whose rows carry this row's ID in their OfficeBase column, per the
	''' Association attributes below; each is created in the constructor with its callback pair.
	''' </summary>
	Private _BI_Cities As EntitySet(Of BI_City)
	
	Private _MemberCoreSanadExceptionTemplateOffices As EntitySet(Of MemberCoreSanadExceptionTemplateOffice)
	
	Private _TaskTemplates As EntitySet(Of TaskTemplate)
	
	Private _TaskTemplateHistories As EntitySet(Of TaskTemplateHistory)
	
	Private _UserAgents As EntitySet(Of UserAgent)
	
	Private _PersonelAgents As EntitySet(Of PersonelAgent)
	
	Private _Accbankdaramads As EntitySet(Of Accbankdaramad)
	
	Private _MemberCoreForms As EntitySet(Of MemberCoreForm)
	
	Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
	
	''' <summary>
	''' Parent type row, loaded or assigned; the constructor leaves it empty, so
	''' HasLoadedOrAssignedValue starts False.
	''' </summary>
	Private _BI_OfficeBaseType1 As EntityRef(Of BI_OfficeBaseType)
	
	Public Sub New()
		MyBase.New
		' Adding an item to one of these sets calls its attach delegate and removing calls its
		' detach delegate, so the child's back reference follows the collection.
		Me._BI_Cities = New EntitySet(Of BI_City)(AddressOf Me.attach_BI_Cities, AddressOf Me.detach_BI_Cities)
		Me._MemberCoreSanadExceptionTemplateOffices = New EntitySet(Of MemberCoreSanadExceptionTemplateOffice)(AddressOf Me.attach_MemberCoreSanadExceptionTemplateOffices, AddressOf Me.detach_MemberCoreSanadExceptionTemplateOffices)
		Me._TaskTemplates = New EntitySet(Of TaskTemplate)(AddressOf Me.attach_TaskTemplates, AddressOf Me.detach_TaskTemplates)
		Me._TaskTemplateHistories = New EntitySet(Of TaskTemplateHistory)(AddressOf Me.attach_TaskTemplateHistories, AddressOf Me.detach_TaskTemplateHistories)
		Me._UserAgents = New EntitySet(Of UserAgent)(AddressOf Me.attach_UserAgents, AddressOf Me.detach_UserAgents)
		Me._PersonelAgents = New EntitySet(Of PersonelAgent)(AddressOf Me.attach_PersonelAgents, AddressOf Me.detach_PersonelAgents)
		Me._Accbankdaramads = New EntitySet(Of Accbankdaramad)(AddressOf Me.attach_Accbankdaramads, AddressOf Me.detach_Accbankdaramads)
		Me._MemberCoreForms = New EntitySet(Of MemberCoreForm)(AddressOf Me.attach_MemberCoreForms, AddressOf Me.detach_MemberCoreForms)
		Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
		Me._BI_OfficeBaseType1 = Nothing
	End Sub
	
	''' <summary>
	''' Identity primary key generated by the database; AutoSync.OnInsert reads the generated value
	''' back into _ID after an insert, and before that a new object holds 0.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(30,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Events and the write happen only when the value differs, the same guard every scalar
			' setter uses, so assigning an equal value raises nothing.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_OfficeBaseType", DbType:="SmallInt")>  _
	Public Property BI_OfficeBaseType() As System.Nullable(Of Short)
		Get
			Return Me._BI_OfficeBaseType
		End Get
		Set
			' Nullable Equals treats Nothing as equal to Nothing, so Nothing to Nothing is
			' skipped, while Nothing to 3 counts as a change.
			If (Me._BI_OfficeBaseType.Equals(value) = false) Then
				' Once the parent entity is loaded or assigned, the raw key can no longer be
				' changed here; for example, after BI_OfficeBaseType1 is set to a type with ID 2,
				' setting this property to 3 throws and the key stays 2, so change the parent
				' through BI_OfficeBaseType1 instead.
				If Me._BI_OfficeBaseType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_OfficeBaseType = value
				Me.SendPropertyChanged("BI_OfficeBaseType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side and compares ordinally, so "abc"
			' to "ABC" and Nothing to an empty string both count as changes.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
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
	
	<Column(Storage:="_Perfix", DbType:="NVarChar(50)")>  _
	Public Property Perfix() As String
		Get
			Return Me._Perfix
		End Get
		Set
			If (String.Equals(Me._Perfix, value) = false) Then
				Me.SendPropertyChanging
				Me._Perfix = value
				Me.SendPropertyChanged("Perfix")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ManagerOffice", DbType:="NVarChar(250)")>  _
	Public Property ManagerOffice() As String
		Get
			Return Me._ManagerOffice
		End Get
		Set
			If (String.Equals(Me._ManagerOffice, value) = false) Then
				Me.SendPropertyChanging
				Me._ManagerOffice = value
				Me.SendPropertyChanged("ManagerOffice")
			End If
		End Set
	End Property
	
	<Column(Storage:="_AddressOfOffice", DbType:="NVarChar(2000)")>  _
	Public Property AddressOfOffice() As String
		Get
			Return Me._AddressOfOffice
		End Get
		Set
			If (String.Equals(Me._AddressOfOffice, value) = false) Then
				Me.SendPropertyChanging
				Me._AddressOfOffice = value
				Me.SendPropertyChanged("AddressOfOffice")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Tell", DbType:="NVarChar(50)")>  _
	Public Property Tell() As String
		Get
			Return Me._Tell
		End Get
		Set
			If (String.Equals(Me._Tell, value) = false) Then
				Me.SendPropertyChanging
				Me._Tell = value
				Me.SendPropertyChanged("Tell")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Mobile", DbType:="NVarChar(50)")>  _
	Public Property Mobile() As String
		Get
			Return Me._Mobile
		End Get
		Set
			If (String.Equals(Me._Mobile, value) = false) Then
				Me.SendPropertyChanging
				Me._Mobile = value
				Me.SendPropertyChanged("Mobile")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_Validation", DbType:="Int")>  _
	Public Property MW_Validation() As System.Nullable(Of Integer)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_ValidationComment", DbType:="Int")>  _
	Public Property BI_ValidationComment() As System.Nullable(Of Integer)
		Get
			Return Me._BI_ValidationComment
		End Get
		Set
			If (Me._BI_ValidationComment.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_ValidationComment = value
				Me.SendPropertyChanged("BI_ValidationComment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The date is kept as text in a fixed-length NChar(10) column; SQL Server pads shorter values
	''' with spaces, so a value read back can differ from the one written.
	''' </summary>
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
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
	
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_Creator", DbType:="Int")>  _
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
	''' Float columns map to Nullable Double; the same Equals guard applies, so Nothing to 0.0 is a
	''' change.
	''' </summary>
	<Column(Storage:="_Lat", DbType:="Float")>  _
	Public Property Lat() As System.Nullable(Of Double)
		Get
			Return Me._Lat
		End Get
		Set
			If (Me._Lat.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Lat = value
				Me.SendPropertyChanged("Lat")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Lon", DbType:="Float")>  _
	Public Property Lon() As System.Nullable(Of Double)
		Get
			Return Me._Lon
		End Get
		Set
			If (Me._Lon.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Lon = value
				Me.SendPropertyChanged("Lon")
			End If
		End Set
	End Property
	
	<Column(Storage:="_OfficeCode", DbType:="Int")>  _
	Public Property OfficeCode() As System.Nullable(Of Integer)
		Get
			Return Me._OfficeCode
		End Get
		Set
			If (Me._OfficeCode.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OfficeCode = value
				Me.SendPropertyChanged("OfficeCode")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PostCode", DbType:="NChar(10)")>  _
	Public Property PostCode() As String
		Get
			Return Me._PostCode
		End Get
		Set
			If (String.Equals(Me._PostCode, value) = false) Then
				Me.SendPropertyChanging
				Me._PostCode = value
				Me.SendPropertyChanged("PostCode")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ThisKey ID is matched against OtherKey OfficeBase on the child; the setter calls Assign on
	''' the existing EntitySet instead of replacing the field, so the callbacks wired in the
	''' constructor stay attached.
	''' </summary>
	<Association(Name:="OfficeBase_BI_City", Storage:="_BI_Cities", ThisKey:="ID", OtherKey:="OfficeBase")>  _
	Public Property BI_Cities() As EntitySet(Of BI_City)
		Get
			Return Me._BI_Cities
		End Get
		Set
			Me._BI_Cities.Assign(value)
		End Set
	End Property
	
	<Association(Name:="OfficeBase_MemberCoreSanadExceptionTemplateOffice", Storage:="_MemberCoreSanadExceptionTemplateOffices", ThisKey:="ID", OtherKey:="OfficeBase")>  _
	Public Property MemberCoreSanadExceptionTemplateOffices() As EntitySet(Of MemberCoreSanadExceptionTemplateOffice)
		Get
			Return Me._MemberCoreSanadExceptionTemplateOffices
		End Get
		Set
			Me._MemberCoreSanadExceptionTemplateOffices.Assign(value)
		End Set
	End Property
	
	<Association(Name:="OfficeBase_TaskTemplate", Storage:="_TaskTemplates", ThisKey:="ID", OtherKey:="OfficeBase")>  _
	Public Property TaskTemplates() As EntitySet(Of TaskTemplate)
		Get
			Return Me._TaskTemplates
		End Get
		Set
			Me._TaskTemplates.Assign(value)
		End Set
	End Property
	
	<Association(Name:="OfficeBase_TaskTemplateHistory", Storage:="_TaskTemplateHistories", ThisKey:="ID", OtherKey:="OfficeBase")>  _
	Public Property TaskTemplateHistories() As EntitySet(Of TaskTemplateHistory)
		Get
			Return Me._TaskTemplateHistories
		End Get
		Set
			Me._TaskTemplateHistories.Assign(value)
		End Set
	End Property
	
	<Association(Name:="OfficeBase_UserAgent", Storage:="_UserAgents", ThisKey:="ID", OtherKey:="OfficeBase")>  _
	Public Property UserAgents() As EntitySet(Of UserAgent)
		Get
			Return Me._UserAgents
		End Get
		Set
			Me._UserAgents.Assign(value)
		End Set
	End Property
	
	<Association(Name:="OfficeBase_PersonelAgent", Storage:="_PersonelAgents", ThisKey:="ID", OtherKey:="OfficeBase")>  _
	Public Property PersonelAgents() As EntitySet(Of PersonelAgent)
		Get
			Return Me._PersonelAgents
		End Get
		Set
			Me._PersonelAgents.Assign(value)
		End Set
	End Property
	
	<Association(Name:="OfficeBase_Accbankdaramad", Storage:="_Accbankdaramads", ThisKey:="ID", OtherKey:="OfficeBase")>  _
	Public Property Accbankdaramads() As EntitySet(Of Accbankdaramad)
		Get
			Return Me._Accbankdaramads
		End Get
		Set
			Me._Accbankdaramads.Assign(value)
		End Set
	End Property
	
	<Association(Name:="OfficeBase_MemberCoreForm", Storage:="_MemberCoreForms", ThisKey:="ID", OtherKey:="OfficeBase")>  _
	Public Property MemberCoreForms() As EntitySet(Of MemberCoreForm)
		Get
			Return Me._MemberCoreForms
		End Get
		Set
			Me._MemberCoreForms.Assign(value)
		End Set
	End Property
	
	<Association(Name:="OfficeBase_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="OfficeBase")>  _
	Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
		Get
			Return Me._MemberCoreInfos
		End Get
		Set
			Me._MemberCoreInfos.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' IsForeignKey marks this side as holding the key: this row's BI_OfficeBaseType column is
	''' matched to the parent's ID.
	''' </summary>
	<Association(Name:="BI_OfficeBaseType_OfficeBase", Storage:="_BI_OfficeBaseType1", ThisKey:="BI_OfficeBaseType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_OfficeBaseType1() As BI_OfficeBaseType
		Get
			Return Me._BI_OfficeBaseType1.Entity
		End Get
		Set
			' Read before any change so the old parent can be told to drop this object.
			Dim previousValue As BI_OfficeBaseType = Me._BI_OfficeBaseType1.Entity
			' The second condition lets the body run even when both old and new are Nothing but
			' nothing was loaded or assigned yet; for example, a new object with its raw key set
			' to 5 that is assigned Nothing here has its key cleared to Nothing.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_OfficeBaseType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' Order matters: this reference is cleared before leaving the old parent's
				' OfficeBases and set before joining the new parent's, so each collection call
				' finds this side already updated.
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_OfficeBaseType1.Entity = Nothing
					previousValue.OfficeBases.Remove(Me)
				End If
				Me._BI_OfficeBaseType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.OfficeBases.Add(Me)
					' The parent's ID is copied straight into the field, so with a parent of ID 4
					' the key becomes 4 without going through the BI_OfficeBaseType setter,
					' without its exception check and without a separate change event for it.
					Me._BI_OfficeBaseType = value.ID
				Else
					Me._BI_OfficeBaseType = Nothing
				End If
				' Only BI_OfficeBaseType1 is reported as changed, although the scalar key changed
				' with it.
				Me.SendPropertyChanged("BI_OfficeBaseType1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Every setter calls this before writing its field, so a listener still sees the old value; it
	''' is Overridable so a derived class can intercept notifications.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the field is written, with new arguments that carry the changed property's
	''' name, unlike the shared empty arguments used for Changing.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called when a BI_City is added to BI_Cities; it raises Changing on this parent, then sets
	''' the child's OfficeBase1 to Me so the child side matches the collection, and no Changed event
	''' follows.
	''' </summary>
	Private Sub attach_BI_Cities(ByVal entity As BI_City)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Me
	End Sub
	
	''' <summary>
	''' Called on removal; it clears the child's OfficeBase1, mirroring the attach above.
	''' </summary>
	Private Sub detach_BI_Cities(ByVal entity As BI_City)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Nothing
	End Sub
	
	''' <summary>
	''' The attach and detach pairs from here down repeat that pattern, one pair for each EntitySet
	''' created in the constructor; each must be passed to its own set there, or that collection's
	''' children will not be linked back.
	''' </summary>
	Private Sub attach_MemberCoreSanadExceptionTemplateOffices(ByVal entity As MemberCoreSanadExceptionTemplateOffice)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSanadExceptionTemplateOffices(ByVal entity As MemberCoreSanadExceptionTemplateOffice)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Me
	End Sub
	
	Private Sub detach_TaskTemplates(ByVal entity As TaskTemplate)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Nothing
	End Sub
	
	Private Sub attach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Me
	End Sub
	
	Private Sub detach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Nothing
	End Sub
	
	''' <summary>
	''' UserAgents callbacks; adding a UserAgent to another office's set reassigns its OfficeBase1
	''' to that office through this same path.
	''' </summary>
	Private Sub attach_UserAgents(ByVal entity As UserAgent)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Me
	End Sub
	
	Private Sub detach_UserAgents(ByVal entity As UserAgent)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Nothing
	End Sub
	
	Private Sub attach_PersonelAgents(ByVal entity As PersonelAgent)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Me
	End Sub
	
	Private Sub detach_PersonelAgents(ByVal entity As PersonelAgent)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Nothing
	End Sub
	
	Private Sub attach_Accbankdaramads(ByVal entity As Accbankdaramad)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Me
	End Sub
	
	Private Sub detach_Accbankdaramads(ByVal entity As Accbankdaramad)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreForms(ByVal entity As MemberCoreForm)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Me
	End Sub
	
	Private Sub detach_MemberCoreForms(ByVal entity As MemberCoreForm)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Nothing
	End Sub
	
	''' <summary>
	''' MemberCoreInfos callbacks, the last of the pairs wired in the constructor.
	''' </summary>
	Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Me
	End Sub
	
	Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
		Me.SendPropertyChanging
		entity.OfficeBase1 = Nothing
	End Sub
End Class
