' Maps the dbo.MW_ProjectLicTaskType table for LINQ to SQL with a SmallInt key, a description of
' up to 250 characters and the BI_ProjectLicType rows linked through their MW_ProjectLicTaskType
' column. Change notifications from the setters let a DataContext track edits. The child set's
' attach and detach callbacks keep each child's MW_ProjectLicTaskType1 reference matching its
' membership.
Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ProjectLicTaskType")>  _
Public Class MW_ProjectLicTaskType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
		
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _BI_ProjectLicTypes As EntitySet(Of BI_ProjectLicType)
	
	Public Sub New()
		MyBase.New
		Me._BI_ProjectLicTypes = New EntitySet(Of BI_ProjectLicType)(AddressOf Me.attach_BI_ProjectLicTypes, AddressOf Me.detach_BI_ProjectLicTypes)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' An unchanged ID, such as 3 assigned over 3, raises no events; any other value raises
			' changing, is stored, then raises changed with "ID".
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectLicTaskType_BI_ProjectLicType", Storage:="_BI_ProjectLicTypes", ThisKey:="ID", OtherKey:="MW_ProjectLicTaskType")>  _
	Public Property BI_ProjectLicTypes() As EntitySet(Of BI_ProjectLicType)
		Get
			Return Me._BI_ProjectLicTypes
		End Get
		Set
			' Assign loads value into the existing set, keeping its callbacks, instead of swapping
			' the field.
			Me._BI_ProjectLicTypes.Assign(value)
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' A new PropertyChangedEventArgs carries the property name, unlike the shared nameless
		' args used for changing.
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_BI_ProjectLicTypes(ByVal entity As BI_ProjectLicType)
		' The parent announces a change before the child's MW_ProjectLicTaskType1 is set to this
		' row.
		Me.SendPropertyChanging
		entity.MW_ProjectLicTaskType1 = Me
	End Sub
	
	Private Sub detach_BI_ProjectLicTypes(ByVal entity As BI_ProjectLicType)
		' Clears the removed child's MW_ProjectLicTaskType1 so it no longer refers to this row.
		Me.SendPropertyChanging
		entity.MW_ProjectLicTaskType1 = Nothing
	End Sub
End Class
