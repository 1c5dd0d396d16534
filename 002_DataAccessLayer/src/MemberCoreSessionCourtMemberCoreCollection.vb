' Maps one row of the dbo.MemberCoreSessionCourtMemberCoreCollection table for LINQ to SQL and
' tracks edits to it through change events. Scalar column properties hold the raw values, and four
' of them are foreign keys, each paired with an EntityRef holding the related parent object.
' Setting a parent object keeps the parent's child collection and the key column in step, and
' assigning a raw key is blocked once that parent has been loaded or assigned. Every setter raises
' PropertyChanging before writing its field and PropertyChanged after, and does nothing when the
' new value equals the stored one.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic

''' <summary>
''' The Name here binds the class to its database table, so queries and inserts on this type go to
''' that table.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreSessionCourtMemberCoreCollection")>  _
Public Class MemberCoreSessionCourtMemberCoreCollection
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Private Fields"
	''' <summary>
	''' A single shared instance is passed to every PropertyChanging event, so setters do not
	''' allocate new event arguments on each change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	Private _ID As Decimal
	''' <summary>
	''' This field and the next three are foreign key columns. Each is also written directly by its
	''' matching parent-object setter in the Parent region.
	''' </summary>
	Private _OwnerComplainantMemberCore As Nullable(Of Decimal)
	Private _OwnerComplainant As Nullable(Of Decimal)
	Private _MW_MemberCourse As Nullable(Of Short)
	Private _MemberCore As Nullable(Of Decimal)
	''' <summary>
	''' Report and assignment times are stored as NVarChar(250) text, and no date parsing or
	''' validation happens in this class.
	''' </summary>
	Private _ReportDateTime As String
	Private _MW_OwnerRequestAgentMemberCoreType As Nullable(Of Short)
	Private _ReportComment As String
	Private _AdminComment As String
	Private _CostReport As Nullable(Of Integer)
	Private _FileUrl As String
	Private _AssignDateTime As String
#End Region

#Region "Parent Property"
	''' <summary>
	''' These hold the related parent rows. Each one is the storage named by an AssociationAttribute
	''' below, and its HasLoadedOrAssignedValue flag decides whether the raw key may still be set.
	''' </summary>
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	Private _OwnerComplainantMemberCore1 As EntityRef(Of OwnerComplainantMemberCore)
	Private _OwnerComplainant1 As EntityRef(Of OwnerComplainant)
	Private _MemberCore1 As EntityRef(Of MemberCore)
#End Region

#Region "Constructor"
	''' <summary>
	''' The references start empty, so HasLoadedOrAssignedValue is false until the context loads a
	''' parent or a setter assigns one.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
		Me._OwnerComplainantMemberCore1 = New EntityRef(Of OwnerComplainantMemberCore)
		Me._OwnerComplainant1 = New EntityRef(Of OwnerComplainant)
		Me._MemberCore1 = New EntityRef(Of MemberCore)
	End Sub
#End Region

#Region "Table Column"
	
	''' <summary>
	''' The database generates the identity value. AutoSync.OnInsert copies it back into _ID after
	''' an insert, so the value in a new object is only final after the insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set(ByVal value As Decimal)
			' Equal values skip both events, so writing the same ID again causes no change
			' notifications.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerComplainantMemberCore", DbType:="Decimal(36,0)")>  _
	Public Property OwnerComplainantMemberCore() As Nullable(Of Decimal)
		Get
			Return Me._OwnerComplainantMemberCore
		End Get
		Set(ByVal value As Nullable(Of Decimal))
			' Nullable Equals treats two nulls as equal. Going from null to 7 passes this check,
			' while 7 to 7 or null to null does not.
			If (Me._OwnerComplainantMemberCore.Equals(value) = false) Then
				' Once the parent object is loaded or assigned, the key must change through
				' OwnerComplainantMemberCore1 instead. Changing it here would leave the key and
				' the held object pointing at different rows, so the exception is thrown before
				' any event fires.
				If Me._OwnerComplainantMemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OwnerComplainantMemberCore = value
				Me.SendPropertyChanged("OwnerComplainantMemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerComplainant", DbType:="Decimal(36,0)")>  _
	Public Property OwnerComplainant() As Nullable(Of Decimal)
		Get
			Return Me._OwnerComplainant
		End Get
		Set(ByVal value As Nullable(Of Decimal))
			If (Me._OwnerComplainant.Equals(value) = false) Then
				' The same guard applies here: after OwnerComplainant1 is loaded or assigned, this
				' key can only change through that property.
				If Me._OwnerComplainant1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OwnerComplainant = value
				Me.SendPropertyChanged("OwnerComplainant")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set(ByVal value As Nullable(Of Short))
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				' After MW_MemberCourse1 is loaded or assigned, this SmallInt key can only change
				' through that property.
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set(ByVal value As Nullable(Of Decimal))
			If (Me._MemberCore.Equals(value) = false) Then
				' After MemberCore1 is loaded or assigned, this key can only change through that
				' property.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReportDateTime", DbType:="NVarChar(250)")>  _
	Public Property ReportDateTime() As String
		Get
			Return Me._ReportDateTime
		End Get
		Set(ByVal value As String)
			' The shared String.Equals accepts Nothing on either side, so clearing a field that
			' was already Nothing raises no events.
			If (String.Equals(Me._ReportDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._ReportDateTime = value
				Me.SendPropertyChanged("ReportDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_OwnerRequestAgentMemberCoreType", DbType:="SmallInt")>  _
	Public Property MW_OwnerRequestAgentMemberCoreType() As Nullable(Of Short)
		Get
			Return Me._MW_OwnerRequestAgentMemberCoreType
		End Get
		Set(ByVal value As Nullable(Of Short))
			' This column has no paired parent reference, so it can be set freely at any time.
			If (Me._MW_OwnerRequestAgentMemberCoreType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_OwnerRequestAgentMemberCoreType = value
				Me.SendPropertyChanged("MW_OwnerRequestAgentMemberCoreType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReportComment", DbType:="NVarChar(2500)")>  _
	Public Property ReportComment() As String
		Get
			Return Me._ReportComment
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._ReportComment, value) = false) Then
				Me.SendPropertyChanging
				Me._ReportComment = value
				Me.SendPropertyChanged("ReportComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdminComment", DbType:="NVarChar(2500)")>  _
	Public Property AdminComment() As String
		Get
			Return Me._AdminComment
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._AdminComment, value) = false) Then
				Me.SendPropertyChanging
				Me._AdminComment = value
				Me.SendPropertyChanged("AdminComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CostReport", DbType:="Int")>  _
	Public Property CostReport() As Nullable(Of Integer)
		Get
			Return Me._CostReport
		End Get
		Set(ByVal value As Nullable(Of Integer))
			If (Me._CostReport.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CostReport = value
				Me.SendPropertyChanged("CostReport")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(250)")>  _
	Public Property FileUrl() As String
		Get
			Return Me._FileUrl
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._FileUrl, value) = false) Then
				Me.SendPropertyChanging
				Me._FileUrl = value
				Me.SendPropertyChanged("FileUrl")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AssignDateTime", DbType:="NVarChar(250)")>  _
	Public Property AssignDateTime() As String
		Get
			Return Me._AssignDateTime
		End Get
		Set(ByVal value As String)
			If (String.Equals(Me._AssignDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._AssignDateTime = value
				Me.SendPropertyChanged("AssignDateTime")
			End If
		End Set
	End Property
#End Region


#Region "Parent"		
	
	''' <summary>
	''' The attribute joins MW_MemberCourse on this row to ID on the parent and marks this side as
	''' holding the foreign key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreSessionCourtMemberCoreCollection", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set(ByVal value As MW_MemberCourse)
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			' The block runs if the parent actually differs, or if the reference was never loaded
			' or assigned. In the second case, assigning the same object still marks the reference
			' as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' This detaches the row from its old parent's collection. The reference is cleared
				' first, so the old parent is no longer held while its collection is updated.
				If ((Not (previousValue) Is Nothing)  _
							AndAlso (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = true)) Then
					 Me._MW_MemberCourse1.Entity = CType(Nothing,MW_MemberCourse)
					previousValue.MemberCoreSessionCourtMemberCoreCollections.Remove(Me)
				End If
				
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then 
					value.MemberCoreSessionCourtMemberCoreCollections.Add(Me)
					' The parent's ID is converted to Short to fit the SmallInt column. The field
					' is written directly because the property setter would throw now that the
					' reference holds a value.
					_MW_MemberCourse = CType(value.ID,Short)
				Else
					' Assigning Nothing to the parent also clears the key column to null.
					_MW_MemberCourse = CType(Nothing,Short?)
				End If
				' Only the object property's name is reported here. MW_MemberCourse changes
				' silently along with it.
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' These steps match MW_MemberCourse1. For example, moving a row from a parent with ID 5 to one
	''' with ID 9 removes it from the first parent's collection, adds it to the second, and leaves
	''' _OwnerComplainantMemberCore at 9.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerComplainantMemberCore_MemberCoreSessionCourtMemberCoreCollection", Storage:="_OwnerComplainantMemberCore1", ThisKey:="OwnerComplainantMemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerComplainantMemberCore1() As OwnerComplainantMemberCore
		Get
			Return Me._OwnerComplainantMemberCore1.Entity
		End Get
		Set(ByVal value As OwnerComplainantMemberCore)
			Dim previousValue As OwnerComplainantMemberCore = Me._OwnerComplainantMemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerComplainantMemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							AndAlso (Me._OwnerComplainantMemberCore1.HasLoadedOrAssignedValue = true)) Then
					 Me._OwnerComplainantMemberCore1.Entity = CType(Nothing,OwnerComplainantMemberCore)
					previousValue.MemberCoreSessionCourtMemberCoreCollections.Remove(Me)
				End If
				
				Me._OwnerComplainantMemberCore1.Entity = value
				If (Not (value) Is Nothing) Then 
					value.MemberCoreSessionCourtMemberCoreCollections.Add(Me)
					' The decimal key is copied from the new parent without going through the
					' guarded OwnerComplainantMemberCore setter.
					_OwnerComplainantMemberCore = CType(value.ID,Decimal)
				Else
					_OwnerComplainantMemberCore = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("OwnerComplainantMemberCore1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' The join runs from OwnerComplainant on this row to the parent's ID and keeps both sides of
	''' the relationship consistent, just as the setters above do.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerComplainant_MemberCoreSessionCourtMemberCoreCollection", Storage:="_OwnerComplainant1", ThisKey:="OwnerComplainant", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerComplainant1() As OwnerComplainant
		Get
			Return Me._OwnerComplainant1.Entity
		End Get
		Set(ByVal value As OwnerComplainant)
			Dim previousValue As OwnerComplainant = Me._OwnerComplainant1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerComplainant1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							AndAlso (Me._OwnerComplainant1.HasLoadedOrAssignedValue = true)) Then
					 Me._OwnerComplainant1.Entity = CType(Nothing,OwnerComplainant)
					previousValue.MemberCoreSessionCourtMemberCoreCollections.Remove(Me)
				End If
				
				Me._OwnerComplainant1.Entity = value
				If (Not (value) Is Nothing) Then 
					value.MemberCoreSessionCourtMemberCoreCollections.Add(Me)
					' The key field follows the assigned parent, and no separate PropertyChanged
					' event is raised for OwnerComplainant itself.
					_OwnerComplainant = CType(value.ID,Decimal)
				Else
					_OwnerComplainant = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("OwnerComplainant1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' This MemberCore association works the same way as the other three parent properties.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreSessionCourtMemberCoreCollection", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set(ByVal value As MemberCore)
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							AndAlso (Me._MemberCore1.HasLoadedOrAssignedValue = true)) Then
					 Me._MemberCore1.Entity = CType(Nothing,MemberCore)
					previousValue.MemberCoreSessionCourtMemberCoreCollections.Remove(Me)
				End If
				
				Me._MemberCore1.Entity = value
				If (Not (value) Is Nothing) Then 
					value.MemberCoreSessionCourtMemberCoreCollections.Add(Me)
					' Assigning a MemberCore object is the only way in this class to change
					' _MemberCore once a parent has been loaded or assigned.
					_MemberCore = CType(value.ID,Decimal)
				Else
					_MemberCore = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
			
		End Set
	End Property
	
#End Region
	
#Region "Property Changing & Property Changed"
	
	''' <summary>
	''' Change trackers listen to this event to record original values before a setter overwrites a
	''' field.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Every setter calls this before writing its field, so handlers still see the old value. It is
	''' Overridable so derived classes can change how the notice is sent.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, MemberCoreSessionCourtMemberCoreCollection.emptyChangingEventArgs)
		End If
		
	End Sub
	
	''' <summary>
	''' Unlike the changing event, this one builds new arguments on each call, carrying the name of
	''' the property that just changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
	
#End Region
End Class
