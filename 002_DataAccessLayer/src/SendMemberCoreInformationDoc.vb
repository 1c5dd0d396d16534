' Maps one row of dbo.SendMemberCoreInformationDoc to an object that a LINQ to SQL DataContext can
' load, track and write back. Each column setter does nothing when the value is unchanged;
' otherwise it raises PropertyChanging, stores the value and raises PropertyChanged with the
' property name. Three nullable key columns each pair with an EntityRef to a parent object. Once
' that reference is loaded or assigned, the key can only change through the parent's association
' property, which also moves this row between the parents' SendMemberCoreInformationDocs
' collections.
Option Strict Off
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SendMemberCoreInformationDoc")>  _
Public Class SendMemberCoreInformationDoc
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared argument object with an empty name serves every PropertyChanging event of every
	''' instance, because that event never names the property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Private Fields"
	Private _ID As Decimal
	
	Private _SendMemberCoreInformation As System.Nullable(Of Decimal)
	
	Private _BI_ArchiveFileType As System.Nullable(Of Short)
	
	Private _FileUrl As String
	
	Private _MW_SendDocStatuse As System.Nullable(Of Short)
	
	''' <summary>
	''' Starts as a default EntityRef, which counts as neither loaded nor assigned until the
	''' DataContext or the association setter fills it.
	''' </summary>
	Private _BI_ArchiveFileType1 As EntityRef(Of BI_ArchiveFileType) = Nothing
	
	Private _MW_SendDocStatuse1 As EntityRef(Of MW_SendDocStatuse) = Nothing
	
	Private _SendMemberCoreInformation1 As EntityRef(Of SendMemberCoreInformation) = Nothing
	
	#End Region
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The database fills this identity on insert, and AutoSync.OnInsert has the DataContext copy
	''' it back afterwards, so a new object reads 0 until it has been inserted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SendMemberCoreInformation", DbType:="Decimal(36,0)")>  _
	Public Property SendMemberCoreInformation() As System.Nullable(Of Decimal)
		Get
			Return Me._SendMemberCoreInformation
		End Get
		Set
			' Nullable Equals treats two empty values as equal, so assigning Nothing over Nothing
			' raises nothing, while going from Nothing to 7 counts as a change.
			If (Me._SendMemberCoreInformation.Equals(value) = false) Then
				' With the parent object already loaded or assigned, changing only the key would
				' point the column at a different parent than the reference, so the setter throws
				' and the change must go through SendMemberCoreInformation1.
				If Me._SendMemberCoreInformation1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._SendMemberCoreInformation = value
				Me.SendPropertyChanged("SendMemberCoreInformation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ArchiveFileType", DbType:="SmallInt")>  _
	Public Property BI_ArchiveFileType() As System.Nullable(Of Short)
		Get
			Return Me._BI_ArchiveFileType
		End Get
		Set
			' Same guard as above, tied to BI_ArchiveFileType1.
			If (Me._BI_ArchiveFileType.Equals(value) = false) Then
				If Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_ArchiveFileType = value
				Me.SendPropertyChanged("BI_ArchiveFileType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(500)")>  _
	Public Property FileUrl() As String
		Get
			Return Me._FileUrl
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side, and Nothing differs from an
			' empty string, so swapping one for the other raises both events; the 500-character
			' limit is not checked here.
			If (String.Equals(Me._FileUrl, value) = false) Then
				Me.SendPropertyChanging
				Me._FileUrl = value
				Me.SendPropertyChanged("FileUrl")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_SendDocStatuse", DbType:="SmallInt")>  _
	Public Property MW_SendDocStatuse() As System.Nullable(Of Short)
		Get
			Return Me._MW_SendDocStatuse
		End Get
		Set
			If (Me._MW_SendDocStatuse.Equals(value) = false) Then
				If Me._MW_SendDocStatuse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_SendDocStatuse = value
				Me.SendPropertyChanged("MW_SendDocStatuse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_SendMemberCoreInformationDoc", Storage:="_BI_ArchiveFileType1", ThisKey:="BI_ArchiveFileType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ArchiveFileType1() As BI_ArchiveFileType
		Get
			Return Me._BI_ArchiveFileType1.Entity
		End Get
		Set
			Dim previousValue As BI_ArchiveFileType = Me._BI_ArchiveFileType1.Entity
			' The second test lets the assignment run even when the new value equals the current
			' one, provided the reference was never loaded or assigned, so that storing it marks
			' the reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is emptied before the row leaves the old parent's collection,
					' so if that removal sets this property back to Nothing, the nested call finds
					' nothing to change and returns.
					Me._BI_ArchiveFileType1.Entity = Nothing
					previousValue.SendMemberCoreInformationDocs.Remove(Me)
				End If
				Me._BI_ArchiveFileType1.Entity = value
				If (Not (value) Is Nothing) Then
					' Joining the new parent's collection and copying its ID into the key keeps
					' the object, both collections and the column in step; moving from a parent
					' with ID 3 to one with ID 5 leaves BI_ArchiveFileType at 5.
					value.SendMemberCoreInformationDocs.Add(Me)
					Me._BI_ArchiveFileType = value.ID
				Else
					' Clearing the parent clears the key too, so the column is written as NULL.
					Me._BI_ArchiveFileType = Nothing
				End If
				Me.SendPropertyChanged("BI_ArchiveFileType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SendDocStatuse_SendMemberCoreInformationDoc", Storage:="_MW_SendDocStatuse1", ThisKey:="MW_SendDocStatuse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_SendDocStatuse1() As MW_SendDocStatuse
		Get
			Return Me._MW_SendDocStatuse1.Entity
		End Get
		Set
			' Same steps as BI_ArchiveFileType1, applied to the MW_SendDocStatuse key and its
			' parent's collection.
			Dim previousValue As MW_SendDocStatuse = Me._MW_SendDocStatuse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_SendDocStatuse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_SendDocStatuse1.Entity = Nothing
					previousValue.SendMemberCoreInformationDocs.Remove(Me)
				End If
				Me._MW_SendDocStatuse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.SendMemberCoreInformationDocs.Add(Me)
					Me._MW_SendDocStatuse = value.ID
				Else
					Me._MW_SendDocStatuse = Nothing
				End If
				Me.SendPropertyChanged("MW_SendDocStatuse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SendMemberCoreInformation_SendMemberCoreInformationDoc", Storage:="_SendMemberCoreInformation1", ThisKey:="SendMemberCoreInformation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property SendMemberCoreInformation1() As SendMemberCoreInformation
		Get
			Return Me._SendMemberCoreInformation1.Entity
		End Get
		Set
			' Same steps again, for the SendMemberCoreInformation key.
			Dim previousValue As SendMemberCoreInformation = Me._SendMemberCoreInformation1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._SendMemberCoreInformation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._SendMemberCoreInformation1.Entity = Nothing
					previousValue.SendMemberCoreInformationDocs.Remove(Me)
				End If
				Me._SendMemberCoreInformation1.Entity = value
				If (Not (value) Is Nothing) Then
					value.SendMemberCoreInformationDocs.Add(Me)
					Me._SendMemberCoreInformation = value.ID
				Else
					Me._SendMemberCoreInformation = Nothing
				End If
				Me.SendPropertyChanged("SendMemberCoreInformation1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Called before a field changes, so a listener such as the DataContext's change tracker can
	''' record the original state first; nothing is raised while no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the field is stored, naming the one property that changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
