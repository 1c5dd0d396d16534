' Maps the dbo.MW_ProjectGiftType table to a LINQ to SQL entity with a small-integer primary key
' and an optional description of up to 250 characters. Both column setters raise a changing
' notification before they store a new value and a changed notification after it, so a tracking
' DataContext can see edits. The entity also holds the MemberCoreProjectGift rows joined on their
' MW_ProjectGiftType column. That collection calls back into this class when a row is added or
' removed, so the row's MW_ProjectGiftType1 reference follows its membership.
Option Strict On
Option Explicit On
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ProjectGiftType")>  _
Partial Public Class MW_ProjectGiftType
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every changing notification,
	''' so listeners learn that something will change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCoreProjectGifts As EntitySet(Of MemberCoreProjectGift)
	
	Public Sub New()
		MyBase.New
		' The set is built with both callbacks before anything is loaded or added, so the first
		' Add already updates the row's back-reference.
		Me._MemberCoreProjectGifts = New EntitySet(Of MemberCoreProjectGift)(AddressOf Me.attach_MemberCoreProjectGifts, AddressOf Me.detach_MemberCoreProjectGifts)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' An equal value raises no events and leaves the entity unchanged, so assigning the
			' same ID again does not mark the row as edited.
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
			' String.Equals compares ordinally and treats two Nothing values as equal, but Nothing
			' and an empty string as different, so a switch between those two raises events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectGiftType_MemberCoreProjectGift", Storage:="_MemberCoreProjectGifts", ThisKey:="ID", OtherKey:="MW_ProjectGiftType")>  _
	Public Property MemberCoreProjectGifts() As EntitySet(Of MemberCoreProjectGift)
		Get
			Return Me._MemberCoreProjectGifts
		End Get
		Set
			' Assign copies the items of value into the existing set instead of replacing it, so
			' the attach and detach callbacks stay wired.
			Me._MemberCoreProjectGifts.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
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
	
	Private Sub attach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)
		Me.SendPropertyChanging
		' The changing notification goes out first, and then the added row's reference is pointed
		' at this gift type.
		entity.MW_ProjectGiftType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreProjectGifts(ByVal entity As MemberCoreProjectGift)
		Me.SendPropertyChanging
		' A row removed from the set has its reference cleared, so it no longer points at this
		' gift type.
		entity.MW_ProjectGiftType1 = Nothing
	End Sub
End Class
