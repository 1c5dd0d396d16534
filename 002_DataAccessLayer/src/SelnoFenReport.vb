' Maps one row of dbo.SelnoFenReport for LINQ to SQL and acts as the parent of three child sets:
' condition rows, formula rows and selected column rows. Each set is an EntitySet built with an
' attach and a detach handler, so adding an item points the item's SelnoFenReport1 at this report
' and removing it sets that reference to Nothing. The formula and selected column row setters call
' back into these sets, so for those rows either side of the link can be changed and the other
' follows. Scalar setters raise PropertyChanging and PropertyChanged only when the value really
' changes.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SelnoFenReport")>  _
Public Class SelnoFenReport
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _CreatedDate As String
	
	Private _SubSystemName As String
	
	Private _BI_SelnoFenGroupReport As System.Nullable(Of Integer)
	
	Private _GISMarkerUrl As String
	
	Private _SelnoFenConditionReports As EntitySet(Of SelnoFenConditionReport)
	
	Private _SelnoFenFormulaDetails As EntitySet(Of SelnoFenFormulaDetail)
	
	Private _SelnoFenSelectReports As EntitySet(Of SelnoFenSelectReport)
	
	Public Sub New()
		MyBase.New
		' The handlers are bound here once per instance; the set properties below only copy items
		' into these same sets, so the handlers stay in effect.
		Me._SelnoFenConditionReports = New EntitySet(Of SelnoFenConditionReport)(AddressOf Me.attach_SelnoFenConditionReports, AddressOf Me.detach_SelnoFenConditionReports)
		Me._SelnoFenFormulaDetails = New EntitySet(Of SelnoFenFormulaDetail)(AddressOf Me.attach_SelnoFenFormulaDetails, AddressOf Me.detach_SelnoFenFormulaDetails)
		Me._SelnoFenSelectReports = New EntitySet(Of SelnoFenSelectReport)(AddressOf Me.attach_SelnoFenSelectReports, AddressOf Me.detach_SelnoFenSelectReports)
	End Sub
	
	''' <summary>
	''' Database-generated identity, read back after insert. Formula and selected column rows copy
	''' this value into their key when their reference is set, so a report not yet inserted hands
	''' them whatever ID holds at that moment.
	''' </summary>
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(1000)")>  _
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
	
	''' <summary>
	''' The date is kept as text of up to 50 characters, so the setter compares strings, not dates:
	''' two spellings of the same day count as a change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NVarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubSystemName", DbType:="NVarChar(1000)")>  _
	Public Property SubSystemName() As String
		Get
			Return Me._SubSystemName
		End Get
		Set
			If (String.Equals(Me._SubSystemName, value) = false) Then
				Me.SendPropertyChanging
				Me._SubSystemName = value
				Me.SendPropertyChanged("SubSystemName")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A plain nullable number with no reference property or key check around it, unlike the report
	''' keys on the child rows, so it can be set freely.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_SelnoFenGroupReport", DbType:="Int")>  _
	Public Property BI_SelnoFenGroupReport() As System.Nullable(Of Integer)
		Get
			Return Me._BI_SelnoFenGroupReport
		End Get
		Set
			If (Me._BI_SelnoFenGroupReport.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_SelnoFenGroupReport = value
				Me.SendPropertyChanged("BI_SelnoFenGroupReport")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GISMarkerUrl", DbType:="NVarChar(2500)")>  _
	Public Property GISMarkerUrl() As String
		Get
			Return Me._GISMarkerUrl
		End Get
		Set
			If (String.Equals(Me._GISMarkerUrl, value) = false) Then
				Me.SendPropertyChanging
				Me._GISMarkerUrl = value
				Me.SendPropertyChanged("GISMarkerUrl")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SelnoFenReport_SelnoFenConditionReport", Storage:="_SelnoFenConditionReports", ThisKey:="ID", OtherKey:="SelnoFenReport")>  _
	Public Property SelnoFenConditionReports() As EntitySet(Of SelnoFenConditionReport)
		Get
			Return Me._SelnoFenConditionReports
		End Get
		Set
			' Assign copies value's items into the existing set instead of replacing the set
			' object, keeping the attach and detach handlers bound in the constructor.
			Me._SelnoFenConditionReports.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SelnoFenReport_SelnoFenFormulaDetail", Storage:="_SelnoFenFormulaDetails", ThisKey:="ID", OtherKey:="SelnoFenReport")>  _
	Public Property SelnoFenFormulaDetails() As EntitySet(Of SelnoFenFormulaDetail)
		Get
			Return Me._SelnoFenFormulaDetails
		End Get
		Set
			Me._SelnoFenFormulaDetails.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SelnoFenReport_SelnoFenSelectReport", Storage:="_SelnoFenSelectReports", ThisKey:="ID", OtherKey:="SelnoFenReport")>  _
	Public Property SelnoFenSelectReports() As EntitySet(Of SelnoFenSelectReport)
		Get
			Return Me._SelnoFenSelectReports
		End Get
		Set
			Me._SelnoFenSelectReports.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised with the shared empty-named arguments, also from the attach and detach handlers, so a
	''' change to a child set shows up as an unnamed pending change on the report.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_SelnoFenConditionReports(ByVal entity As SelnoFenConditionReport)
		Me.SendPropertyChanging
		entity.SelnoFenReport1 = Me
	End Sub
	
	Private Sub detach_SelnoFenConditionReports(ByVal entity As SelnoFenConditionReport)
		Me.SendPropertyChanging
		entity.SelnoFenReport1 = Nothing
	End Sub
	
	Private Sub attach_SelnoFenFormulaDetails(ByVal entity As SelnoFenFormulaDetail)
		Me.SendPropertyChanging
		' If the row already points here, its setter does nothing; otherwise it records this
		' report, adds itself to this set and copies this report's ID into its key.
		entity.SelnoFenReport1 = Me
	End Sub
	
	''' <summary>
	''' For a formula row this also sets its key to Nothing through its SelnoFenReport1 setter.
	''' </summary>
	Private Sub detach_SelnoFenFormulaDetails(ByVal entity As SelnoFenFormulaDetail)
		Me.SendPropertyChanging
		entity.SelnoFenReport1 = Nothing
	End Sub
	
	Private Sub attach_SelnoFenSelectReports(ByVal entity As SelnoFenSelectReport)
		Me.SendPropertyChanging
		' Same path as for formula rows: the selected column row's setter records this report and
		' takes its ID as the key.
		entity.SelnoFenReport1 = Me
	End Sub
	
	''' <summary>
	''' For a selected column row this also sets its key to Nothing through its SelnoFenReport1
	''' setter.
	''' </summary>
	Private Sub detach_SelnoFenSelectReports(ByVal entity As SelnoFenSelectReport)
		Me.SendPropertyChanging
		entity.SelnoFenReport1 = Nothing
	End Sub
End Class
